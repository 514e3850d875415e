' Keeps device network records, manages two grids of found and registered devices, and saves the
' registered rows to the System_Device table. AddSearchedDeviceItem and RemoveRegisteredDeviceItem
' move items between the SearchedDataSource and RegistedDataSource lists, then rebind each grid
' through setGridDataSource. SaveDeviceData walks the registered grid in order. For each row it
' uses CheckMACAddressDuplicate to choose between an insert and an update, and it uses
' CheckDeviceMaxID to number new devices. Grid columns are read and captioned by position, so the
' bound items must keep the same column order everywhere.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports CyteTecon

Partial Public Class EvteTro
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it has to run before any grid, label
    ''' or text box in this class is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds one device's network, version and extension board values as raw bytes and integers.
    ''' The constructor allocates only the fixed-size byte arrays, so the extension board arrays
    ''' stay Nothing until something assigns them.
    ''' </summary>
    Public Class DeviceNetworkInfo
        Public byteDestMACAdd() As Byte
        Public byteDestIP() As Byte
        Public byteIP() As Byte
        Public byteGateway() As Byte
        Public byteSubnet() As Byte
        Public byteMACAdd() As Byte
        Public byteServerIP() As Byte
        Public ushortPort1 As UInt16
        Public ushortPort2 As UInt16
        Public ushortPort3 As UInt16
        Public ushortPort4 As UInt16
        Public byteDeviceType() As Byte
        Public bytePassword() As Byte
        Public ushortHardwareVersion As UInt16
        Public ushortSoftwareVersion As UInt16
        Public byteDeviceOEMCode() As Byte
        Public ushortNewProtocol As UInt16
        Public ushortExtBoardCount As UInt16
        Public ushortExtBoardType() As UInt16
        Public ushortExtBoardIndex() As UInt16
        Public ushortExtBoardAddr() As UInt16
        Public ushortExtBoardBaudRate() As UInt64
        Public ushortExtBoardHardwareVer() As UInt16
        Public ushortExtBoardFirmwareVer() As UInt16


        ''' <summary>
        ''' ReDim takes an upper bound, so (5) gives six bytes for a MAC, (3) gives four bytes for
        ''' an IPv4 field, (7) gives eight password bytes and (15) gives sixteen OEM code bytes.
        ''' </summary>
        Public Sub New()
            ReDim Me.byteDestMACAdd(5)
            ReDim Me.byteDestIP(3)
            ReDim Me.byteIP(3)
            ReDim Me.byteGateway(3)
            ReDim Me.byteSubnet(3)
            ReDim Me.byteMACAdd(5)
            ReDim Me.byteServerIP(3)
            ReDim Me.byteDeviceType(3)
            ReDim Me.bytePassword(7)
            ReDim Me.byteDeviceOEMCode(15)
        End Sub
    End Class

    ''' <summary>
    ''' Pairs an error code with a byte array for its name; the constructor sizes the name array to
    ''' two bytes.
    ''' </summary>
    Public Class DeviceNetworkInfoError
        Public byteErrorName() As Byte
        Public ushortErrorCode As UInt16

        ' ReDim the arrays in an instance constructor.
        Public Sub New()
            ReDim Me.byteErrorName(1)
        End Sub

    End Class

#Region "Global Variable"

    ' Multi language support

    ' Module control

#Region "Control Item Text"

#End Region


    ''' <summary>
    ''' Each declaration gives an upper bound of 4, so every per-board text array has five slots,
    ''' indices 0 to 4.
    ''' </summary>
    Private m_ExtBoardType(4) As String
    Private m_ExtBoardIndex(4) As String
    Private m_ExtBoardAddr(4) As String
    Private m_ExtBoardBaudRate(4) As String
    Private m_ExtBoardHWVer(4) As String
    Private m_ExtBoardFWVer(4) As String

    ''' <summary>
    ''' Thirty-two Long entries, indices 0 to 31, all zero after construction.
    ''' </summary>
    Private OnBits(31) As Long

#Region "Create local Hashtable To Record all items in list"
#End Region
#End Region

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside an N'...' literal; for example a'b
    ''' becomes a''b.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Turns each row of gvRegisted1 into a System_Device insert or update, one statement at a
    ''' time. Rows written before a later failure or early exit therefore stay in the table. Any
    ''' exception in the outer Try is shown in a message box, and the remaining rows are then not
    ''' processed.
    ''' </summary>
    Private Sub SaveDeviceData()
        Dim DeviceID As String
        Dim SyncEnabled As String
        Dim DeviceMemo As String
        Dim LocalID As String
        Dim DeviceName As String
        Dim DeviceIP As String
        Dim DeviceSubnet As String
        Dim DeviceGateway As String
        Dim DevicePort As String
        Dim DeviceWebPort As String
        Dim DeviceType As String
        Dim DevicePassword As String
        Dim DeviceMAC As String
        Dim DeviceVersion As String
        Dim FirmwareVersion As String
        Dim DeviceDoorControlType As String
        Dim DeviceOEMCode As String
        Dim Enable As String

        Dim SQLStr As String = ""
        ' Every insert uses work ID "1". The local address starts as loopback and is replaced only
        ' when the host reports an IPv4 address.
        Const SystemWorkID As String = "1"
        Dim strLocalIPAddress As String = "127.0.0.1"

        ' An empty grid returns at once, with no reset, message or rebinding.
        If gvRegisted1.DataRowCount = 0 Then
            Exit Sub
        End If

        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' The Using block disposes the wait dialog both when the loop ends and when an Exit
            ' Sub leaves it early.
            Using WDF As New WaitDialogForm(msg0201, msg0202, New Size(1200, 80))
                For CntI As Integer = 0 To gvRegisted1.DataRowCount - 1
                    ' On the free license, a true result from CheckDoorLimitation stops the whole
                    ' save at this row. Earlier rows are already written, the registered list is
                    ' not cleared and ResetCommunication is not called.
                    If modLicense.gSWMain_Free = True Then
                        If modLicense.CheckDoorLimitation() = True Then
                            MsgBox(msg0082, MsgBoxStyle.Exclamation, "VantagePoint")
                            Exit Sub
                        End If
                    End If

                    ' Cells are read by column position, so the grid must hold MAC at 0 through
                    ' the Enable value at 12 in exactly this order.
                    DeviceMAC = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(0)).ToString 'MAC Adrress
                    DeviceType = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(1)).ToString    'Device Type
                    DeviceDoorControlType = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(2)).ToString     'Door Control Type
                    DeviceIP = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(3)).ToString     'Device IP
                    DeviceGateway = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(4)).ToString     'Device Gateway
                    DeviceSubnet = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(5)).ToString 'Subnetmask	
                    DevicePort = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(6)).ToString   'Port
                    DeviceWebPort = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(7)).ToString 'WebPort
                    DevicePassword = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(8)).ToString 'Password
                    DeviceVersion = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(9)).ToString     'Hardware Version
                    FirmwareVersion = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(10)).ToString     'Software Version
                    DeviceOEMCode = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(11)).ToString     'OEM Code
                    Enable = gvRegisted1.GetRowCellValue(CntI, gvRegisted1.Columns(12)).ToString     'Enable Value

                    ' A MAC already in System_Device takes the update branch; any other MAC is
                    ' inserted as a new device.
                    Dim blnDataExist As Boolean = CheckMACAddressDuplicate(DeviceMAC)
                    If blnDataExist = False Then
                        LocalID = "0"
                        DeviceMemo = "Registered by Quick Setting."
                        Dim MaxDeviceID As String = CheckDeviceMaxID()
                        SyncEnabled = "1"

                        ' The new ID is the current maximum plus one, padded to at least three
                        ' digits. A maximum of 7 gives "008", and 999 gives "1000" because the
                        ' format pads but never truncates.
                        DeviceID = Format(CDbl(MaxDeviceID) + 1, "000")

                        ' The name joins cit0011 with the padded ID, so ID "008" produces the
                        ' cit0011 text followed by ".008".
                        DeviceName = cit0011 & "." & DeviceID

                        ' Converts the displayed door control text into the stored code for each
                        ' device type; for VC4, itmD4XDT3 maps to "2" and itmD4XDT2 to "1". An
                        ' unknown type or text leaves SaveDeviceData entirely, which skips the
                        ' remaining rows, the reset and the list refresh.
                        Select Case DeviceType
                            Case "VC2M"
                                Select Case DeviceDoorControlType
                                    Case itmD2XDT2
                                        DeviceDoorControlType = "0"
                                    Case itmD2XDT1
                                        DeviceDoorControlType = "1"
                                    Case Else
                                        Exit Sub
                                End Select
                            Case "VC4"
                                Select Case DeviceDoorControlType
                                    Case itmD4XDT4
                                        DeviceDoorControlType = "0"
                                    Case itmD4XDT3
                                        DeviceDoorControlType = "2"
                                    Case itmD4XDT2
                                        DeviceDoorControlType = "1"
                                    Case Else
                                        Exit Sub
                                End Select
                            Case "VC8"
                                Select Case DeviceDoorControlType
                                    Case itmD8XDT8
                                        DeviceDoorControlType = "0"
                                    Case itmD8XDT7
                                        DeviceDoorControlType = "1"
                                    Case itmD8XDT6
                                        DeviceDoorControlType = "2"
                                    Case itmD8XDT5
                                        DeviceDoorControlType = "3"
                                    Case itmD8XDT4
                                        DeviceDoorControlType = "4"
                                    Case Else
                                        Exit Sub
                                End Select
                            Case "VC2"  ' Compatible for VC2 device
                                Select Case DeviceDoorControlType
                                    Case itmD2SDT2
                                        DeviceDoorControlType = "0"
                                    Case itmD2SDT1
                                        DeviceDoorControlType = "1"
                                    Case Else
                                        Exit Sub
                                End Select
                            Case Else
                                Exit Sub
                        End Select


                        ' Values pair with columns by position. DeviceLocalID gets the padded ID,
                        ' DeviceGlobalID gets its integer form ("008" becomes 8), DeviceEnable
                        ' gets 1 and DeviceEventOverwrite gets LocalID "0".
                        SQLStr = "INSERT INTO System_Device"
                        SQLStr = SQLStr & " (SystemWorkID, DeviceID, DeviceEnable, DeviceName, DeviceIP, DeviceSubnet, DeviceGateway, DevicePort, DeviceWebPort, DeviceType, DevicePassword, DeviceMAC, DeviceVersion, " & " DeviceLocalID, DeviceGlobalID, DeviceDoorControlType, DeviceEventOverwrite, FirmwareVersion, DeviceMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"

                        SQLStr &= " VALUES("
                        SQLStr &= "N'" & SystemWorkID & "',"
                        SQLStr &= "N'" & DeviceID & "',"
                        SQLStr &= "N'" & 1 & "',"
                        SQLStr &= "N'" & SqlText(DeviceName) & "',"
                        SQLStr &= "N'" & SqlText(DeviceIP) & "',"
                        SQLStr &= "N'" & SqlText(DeviceSubnet) & "',"
                        SQLStr &= "N'" & SqlText(DeviceGateway) & "',"
                        SQLStr &= "N'" & SqlText(DevicePort) & "',"
                        SQLStr &= "N'" & SqlText(DeviceWebPort) & "',"
                        SQLStr &= "N'" & SqlText(DeviceType) & "',"
                        SQLStr &= "N'" & SqlText(DevicePassword) & "',"
                        SQLStr &= "N'" & SqlText(DeviceMAC) & "',"
                        SQLStr &= "N'" & SqlText(DeviceVersion) & "',"
                        SQLStr &= "N'" & DeviceID & "',"
                        SQLStr &= "N'" & CInt(DeviceID) & "',"
                        SQLStr &= "N'" & SqlText(DeviceDoorControlType) & "',"
                        SQLStr &= "N'" & LocalID & "',"
                        SQLStr &= "N'" & SqlText(DeviceOEMCode) & "',"
                        SQLStr &= "N'" & DeviceMemo & "',"
                        ' The timestamp is written as local time in 24-hour text, for example
                        ' 2000-01-02 13:04:05 in that layout.
                        SQLStr &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                        SQLStr &= "N'" & SqlText(Common.gLoginID) & "',"
                        SQLStr &= "N'127.0.0.1')"

                        ' The device row is inserted first, then the default reader, door, input
                        ' and output rows that share its ID and integer ID. An exception from
                        ' either call propagates to the outer Catch and ends the loop.
                        Try
                            DatabaseHelper.cmdExcuteNonQuery(SQLStr)
                            DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData(SystemWorkID, DeviceID, DeviceType, DeviceName, CStr(CInt(DeviceID)), DeviceDoorControlType)
                        Catch ex As Exception
                            Throw
                        End Try

                        ' Takes the first IPv4 address of this host; if there is none, the
                        ' loopback value from above is used for the RSTART call.
                        Dim hostEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())

                        For i As Integer = 0 To hostEntry.AddressList.Length - 1
                            If hostEntry.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                                strLocalIPAddress = hostEntry.AddressList(i).ToString
                                Exit For
                            End If
                        Next i
                        CommunicationFunctions.CommunicationModuleControl(strLocalIPAddress, DeviceIP, "RSTART", SyncEnabled, DeviceID)

                        ' A blank device IP queues no ServerTime upload; any other IP queues one
                        ' for this device.
                        If CStr(DeviceIP).Trim = "" Then

                        Else
                            CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, "000", strLocalIPAddress, DeviceIP, "CTR4", "ServerTime", "", "", "", "", "", "SW")
                        End If

                    Else
                        ' Matches on MAC and rewrites only the network, password, version and
                        ' audit columns. DeviceID, name, type and door control type keep their
                        ' stored values.
                        SQLStr = "Update System_Device"
                        SQLStr &= " SET DeviceIP = N'" & SqlText(DeviceIP) & "',"
                        SQLStr &= "         DeviceSubnet = N'" & SqlText(DeviceSubnet) & "',"
                        SQLStr &= "         DeviceGateway = N'" & SqlText(DeviceGateway) & "',"
                        SQLStr &= "         DevicePort = N'" & SqlText(DevicePort) & "',"
                        SQLStr &= "         DeviceWebPort = N'" & SqlText(DeviceWebPort) & "',"
                        SQLStr &= "         DevicePassword = N'" & SqlText(DevicePassword) & "',"
                        SQLStr &= "         DeviceMAC = N'" & SqlText(DeviceMAC) & "',"
                        SQLStr &= "         DeviceVersion = N'" & SqlText(DeviceVersion) & "',"
                        SQLStr &= "         FirmwareVersion = N'" & SqlText(DeviceOEMCode) & "',"
                        SQLStr &= "         LastUpdateDateTime= N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                        SQLStr &= "         LastUpdateLoginID = N'" & SqlText(Common.gLoginID) & "',"
                        SQLStr &= "         LastUpdateIP = N'127.0.0.1'"
                        SQLStr &= " WHERE DeviceMAC = N'" & SqlText(DeviceMAC) & "'"
                        DatabaseHelper.cmdExcuteNonQuery(SQLStr)
                    End If
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                Next
            End Using

            ' Runs only after every row is handled. It resets communication, confirms the save,
            ' then empties RegistedDataSource and rebinds so the registered grid shows no rows.
            CommunicationFunctions.ResetCommunication()
            MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")
            RegistedDataSource.Clear()
            Call setGridDataSource(RegistedDataSource, lstRegisteredDeviceList1, gvRegisted1)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "VantagePoint")
        End Try
    End Sub

#Region "Clear input text frame's content"
    ''' <summary>
    ''' Clears the manual entry fields and unchecks ceNewProtocol; the grids and their lists are not
    ''' touched.
    ''' </summary>
    Private Sub ClearInputText()
        txtSetDeviceType.Text = ""
        txtSetMACAddress.Text = ""
        cbeDoorControlType.Text = ""
        txtSetIPAddress.Text = ""
        txtSetGateway.Text = ""
        txtSetSubnetmask.Text = ""
        txtSetPort.Text = ""
        txtSetWebPort.Text = ""
        txtSetPassword.Text = ""
        txtOEMCode.Text = ""
        ceNewProtocol.Checked = False
    End Sub
#End Region

#Region "Check MAC Address Duplicate"
    ''' <summary>
    ''' Returns False when cmdExcuteScalar gives Nothing and True for any other result. The MAC is
    ''' matched as the exact text read from the grid.
    ''' </summary>
    Private Function CheckMACAddressDuplicate(ByVal paMACAddress As String) As Boolean
        Dim returndata As Boolean
        Dim SelectField As Object

        SelectField = DatabaseHelper.cmdExcuteScalar("SELECT * FROM System_Device WHERE DeviceMAC = N'" & SqlText(paMACAddress) & "'")
        If SelectField = Nothing Then
            returndata = False
        Else
            returndata = True
        End If
        Return returndata
    End Function
#End Region

#Region "Delegete Grid Item to Set Text"
    ''' <summary>
    ''' Has the same signature as setGridDataSource, so that method can pass itself to Invoke.
    ''' </summary>
    Public Delegate Sub SetGridItemCallback(ByVal lstItem As ArrayList, ByVal grdControl As GridControl, ByVal grdView As GridView)
    Private Delegate Sub SetListViewItemCallback(ByVal lstItem As ListViewItem)

    ''' <summary>
    ''' When called off the UI thread (checked through lstSearchedDeviceList), the call re-runs on
    ''' the UI thread via a synchronous Invoke. On the UI thread it binds the ArrayList, sets column
    ''' visibility by view name, sets captions and fits the columns. It indexes columns 0 to 14, so
    ''' the bound item type must expose at least fifteen columns.
    ''' </summary>
    Private Sub setGridDataSource(ByVal DataSource As ArrayList, ByVal grdControl As GridControl, ByVal grdView As GridView)
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If lstSearchedDeviceList.InvokeRequired Then
            Dim d As New SetGridItemCallback(AddressOf setGridDataSource)
            Me.Invoke(d, New Object() {DataSource, grdControl, grdView})
        Else
            grdControl.DataSource = DataSource

            ' Only the registered view shows columns 2 and 13; any other view hides columns 2, 12
            ' and 13.
            If grdView.Name = "gvRegisted1" Then
                grdView.Columns(2).Visible = True               'Door Control Type
                grdView.Columns(12).Visible = False             'Register/ unregister
                grdView.Columns(13).Visible = True              'NP
            Else
                grdView.Columns(2).Visible = False
                grdView.Columns(12).Visible = False
                grdView.Columns(13).Visible = False
            End If

            ' Most captions come from the matching form labels, so they follow whatever language
            ' those labels are set to.
            grdView.Columns(0).Caption = lblSetMACAddress.Text
            grdView.Columns(1).Caption = lblDeviceType.Text
            grdView.Columns(2).Caption = lblDoorControlType.Text
            grdView.Columns(3).Caption = lblSetIPAddress.Text
            grdView.Columns(4).Caption = lblSetGateway.Text
            grdView.Columns(5).Caption = lblSetSubnetmask.Text
            grdView.Columns(6).Caption = lblSetPort.Text
            grdView.Columns(7).Caption = lblSetWebPort.Text
            grdView.Columns(8).Caption = lblSetPassword.Text
            grdView.Columns(9).Caption = "Ver."
            grdView.Columns(10).Caption = "H/W Ver."
            grdView.Columns(11).Caption = "F/W Ver."
            grdView.Columns(12).Caption = "OEM Code"
            grdView.Columns(13).Caption = " "
            grdView.Columns(14).Caption = "NP"

            ' The same ArrayList instance is rebound after Add or RemoveAt, and ArrayList raises
            ' no change events, so RefreshData is what makes the grid show the new contents.
            Call grdView.RefreshData()
            grdView.BestFitColumns()
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
#End Region


    ''' <summary>
    ''' Maps the focused row handle to its list index; a negative index, such as when no data row is
    ''' focused, ends the method. The item is added to the registered list before RemoveAt, because
    ''' SrcIdx points into the searched list and removing first would lose the item.
    ''' </summary>
    Private Sub AddSearchedDeviceItem()
        Dim SrcIdx As Integer
        SrcIdx = gvSearched.GetDataSourceRowIndex(gvSearched.FocusedRowHandle)

        If SrcIdx < 0 Then Exit Sub

        If bDuplicateDeviceItem() Then
            MsgBox(msg0005, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If

        ' Blanks column 13 of the row being moved, so gvRegisted1_RowStyle later sees an empty
        ' value instead of "v".
        gvSearched.SetRowCellValue(gvSearched.FocusedRowHandle, gvSearched.Columns(13), "")
        RegistedDataSource.Add(SearchedDataSource.Item(SrcIdx))
        Call setGridDataSource(RegistedDataSource, lstRegisteredDeviceList1, gvRegisted1)

        SearchedDataSource.RemoveAt(SrcIdx)
        Call setGridDataSource(SearchedDataSource, lstSearchedDeviceList, gvSearched)

        gvSearched.BestFitColumns()
        gvRegisted1.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Removes the focused item from the registered list only. It does not return the item to the
    ''' searched list or change the database.
    ''' </summary>
    Private Sub RemoveRegisteredDeviceItem()
        Dim SrcIdx As Integer
        SrcIdx = gvRegisted1.GetDataSourceRowIndex(gvRegisted1.FocusedRowHandle)

        If SrcIdx < 0 Then Exit Sub

        RegistedDataSource.RemoveAt(SrcIdx)
        Call setGridDataSource(RegistedDataSource, lstRegisteredDeviceList1, gvRegisted1)
        gvRegisted1.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Colors a row dark orange when column 13 displays "v", and otherwise uses the wizard title
    ''' color. Negative handles are left unstyled, and exceptions are swallowed so painting
    ''' continues.
    ''' </summary>
    Private Sub gvRegisted1_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvRegisted1.RowStyle
        Try
            Dim view As GridView = CType(sender, GridView)
            Dim RegStatus As String

            If e.RowHandle >= 0 Then
                RegStatus = view.GetRowCellDisplayText(e.RowHandle, view.Columns(13))

                If RegStatus = "v" Then
                    e.Appearance.ForeColor = Color.DarkOrange
                Else
                    e.Appearance.ForeColor = lblWizardTitle.ForeColor
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Check Device Max ID"
    ''' <summary>
    ''' An empty table makes MAX return DBNull, which becomes 0, so the first device gets ID "001".
    ''' Otherwise the text is converted implicitly to Long ("007" becomes 7), and non-numeric text
    ''' raises an InvalidCastException to the caller.
    ''' </summary>
    Private Function CheckDeviceMaxID() As Long
        Dim ReturnData As Long
        Dim SelectFiled As Object

        SelectFiled = DatabaseHelper.cmdExcuteScalar("SELECT MAX(DeviceID) FROM System_Device")
        If IsDBNull(SelectFiled) Then
            ReturnData = 0
        Else
            ReturnData = SelectFiled.ToString
        End If
        Return ReturnData
    End Function
#End Region

End Class
