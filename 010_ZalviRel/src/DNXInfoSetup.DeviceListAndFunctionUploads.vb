' Uploads settings to an access controller and fills the device tree and detail editors from the
' System_Device tables. Each of the three upload routines works the same way. It first stores this
' machine's first IPv4 address in the shared m_LocalIPAddress. It then sends "RSTART" through
' CommunicationModuleControl and queues one or more command records (CTR4, CTR5, CTR3 followed by
' FLW0) through InsertUploadDataToDevice, each tagged "SW". LoadDeviceList builds a tree whose
' child positions are fixed by the order in which groups are added. The Display routines look up
' one row by name or key and copy its columns into the editors, decoding stored codes into list
' positions or labels.
Imports CyteTecon
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.Mail
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    ' Upload functions

    Private Sub UploadDateTimeToDevice(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strDeviceIPAddress As String)
        Dim strCmd As String = ""
        Dim host As IPHostEntry
        Dim strUploadCmd As String
        Dim strUploadData1 As String
        Dim strUploadData2 As String
        Dim strUploadData3 As String
        Dim strUploadData4 As String
        Dim strUploadData5 As String

        ' The wait cursor stays until the record has been queued and is reset to the default at
        ' the end.
        Cursor.Current = Cursors.WaitCursor

        ' Walks the host's address list and keeps the first InterNetwork (IPv4) entry. If the host
        ' has none, m_LocalIPAddress keeps whatever value it held before.
        host = Dns.GetHostEntry(Dns.GetHostName)
        For i As Integer = 0 To host.AddressList.Length - 1
            If host.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                m_LocalIPAddress = host.AddressList(i).ToString()
                Exit For
            End If
        Next

        ' The "RSTART" control message goes to the controller, with both addresses and the
        ' target's IDs, before any upload record is queued.
        CommunicationModuleControl(m_LocalIPAddress, strDeviceIPAddress, "RSTART", strSystemWorkID, strDeviceID)

        strUploadCmd = "CTR4"
        ' The date is sent as eight digits (year, month, day) and the time as six digits in
        ' 24-hour form.
        strUploadData1 = Format(deFuDate.DateTime, "yyyyMMdd")
        strUploadData2 = Format(deFuTime.Time, "HHmmss")
        strUploadData3 = CStr(Weekday(CDate(deFuDate.Text), FirstDayOfWeek.Sunday) - 1)
        strUploadData4 = ""
        strUploadData5 = ""
        ' A single CTR4 record carries date, time and weekday in the first three data slots and
        ' leaves the other slots empty.
        InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, strUploadCmd, strUploadData1, strUploadData2, strUploadData3, strUploadData4, strUploadData5, "", "SW")

        Cursor.Current = Cursors.Default

        Exit Sub

    End Sub

    Private Sub UploadInitializationToDevice(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strDeviceIPAddress As String)
        Dim strCmd As String = ""
        Dim host As IPHostEntry
        Dim strUploadCmd As String
        Dim strUploadData1 As String

        Cursor.Current = Cursors.WaitCursor

        host = Dns.GetHostEntry(Dns.GetHostName)
        For i As Integer = 0 To host.AddressList.Length - 1
            If host.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                m_LocalIPAddress = host.AddressList(i).ToString()
                Exit For
            End If
        Next

        CommunicationModuleControl(m_LocalIPAddress, strDeviceIPAddress, "RSTART", strSystemWorkID, strDeviceID)

        ' One CTR5 record is queued per checked item, with the item's zero-based position as its
        ' data. Checking the first and third items queues "0" and then "2". With nothing checked,
        ' only RSTART is sent.
        For i As Integer = 0 To clbFuInitialization.Items.Count() - 1
            If clbFuInitialization.Items.Item(i).CheckState = CheckState.Checked Then
                strUploadCmd = "CTR5"
                strUploadData1 = i
                InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, strUploadCmd, strUploadData1, "", "", "", "", "", "SW")
            End If
        Next

        Cursor.Current = Cursors.Default

        Exit Sub

    End Sub

    Private Sub UploadGlobalAntipassbackToDevice(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paDeviceIPAddress As String)
        Dim strCmd As String = ""
        Dim drZENMELIN As OleDbDataReader
        Dim host As IPHostEntry
        Dim strUploadCmd As String
        Dim strGlobalReaderID As String
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strReaderID As String

        Cursor.Current = Cursors.WaitCursor

        host = Dns.GetHostEntry(Dns.GetHostName)
        For i As Integer = 0 To host.AddressList.Length - 1
            If host.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                m_LocalIPAddress = host.AddressList(i).ToString()
                Exit For
            End If
        Next

        CommunicationModuleControl(m_LocalIPAddress, paDeviceIPAddress, "RSTART", paSystemWorkID, paDeviceID)

        ' The query is not filtered by the target device, so every distinct system/device/reader
        ' triple in the global anti-passback table is sent to the controller being uploaded. ORDER
        ' BY fixes the order in which the records are queued.
        strCmd = "SELECT DISTINCT SystemWorkID, DeviceID, ReaderID FROM System_Device_Global_Anti_Passback"
        strCmd = strCmd + " ORDER BY SystemWorkID, DeviceID, ReaderID"
        drZENMELIN = cmdExcuteReader(strCmd)

        While drZENMELIN.Read()
            ' Looks up the DeviceGlobalID of the device that owns each reader row, doubling any
            ' quotes in the keys. It becomes the fourth data field of the record.
            strGlobalReaderID = getFieldValueWhere("DeviceGlobalID", "System_Device", "SystemWorkID = N'" & Replace(drZENMELIN("SystemWorkID").ToString(), "'", "''") & "' AND DeviceID = N'" & Replace(drZENMELIN("DeviceID").ToString(), "'", "''") & "'")
            strSystemWorkID = drZENMELIN("SystemWorkID").ToString()
            strDeviceID = drZENMELIN("DeviceID").ToString()
            strReaderID = drZENMELIN("ReaderID").ToString()
            strUploadCmd = "CTR3"
            ' The record is addressed to the target controller (paSystemWorkID, paDeviceID,
            ' paDeviceIPAddress). Its data is the source system, device, reader and global ID from
            ' the current row.
            InsertUploadDataToDevice(paSystemWorkID, paDeviceID, m_LocalIPAddress, paDeviceIPAddress, strUploadCmd, strSystemWorkID, strDeviceID, strReaderID, strGlobalReaderID, "", "", "SW")
        End While
        drZENMELIN.Close()

        ' Queued once after all CTR3 records, with "CTR3" as its first data field. It is sent even
        ' when the table yielded no rows.
        strUploadCmd = "FLW0"
        InsertUploadDataToDevice(paSystemWorkID, paDeviceID, m_LocalIPAddress, paDeviceIPAddress, strUploadCmd, "CTR3", "", "", "", "", "", "SW")

        Cursor.Current = Cursors.Default

        ' Only this upload opens a status window. The window is modeless, owned by this form, and
        ' given the sender address, the "ANTIPASSBACK" type and the current setup title.
        Dim formCommStatus As New CommunicationStatus

        formCommStatus.gSenderIPAddress = m_LocalIPAddress
        formCommStatus.gCommunicationType = "ANTIPASSBACK"
        formCommStatus.gCommunicationTypeName = lbSetupTitle.Text
        formCommStatus.Show(Me)
        Exit Sub

    End Sub

    ' Upload enable check

    Public Function CheckAccessGroupFuncEnable(ByVal paSystemWorkID As String, ByVal paDeviceID As String) As Boolean
        ' The result starts True and only becomes False for a matching VC4 or VC2 device whose
        ' firmware string sorts below "02099". No matching row, or no reader, leaves it True.
        Dim accessGroupFuncEnable As Boolean = True
        Dim strCmd As String
        Dim drZENMELIN As OleDbDataReader
        Dim strDeviceType As String

        strCmd = "SELECT * FROM System_Device"
        strCmd = strCmd + " WHERE SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND DeviceID = N'" + Replace(paDeviceID, "'", "''") + "'"
        drZENMELIN = cmdExcuteReader(strCmd)
        If Not (drZENMELIN Is Nothing) Then
            While (drZENMELIN.Read())
                strDeviceType = drZENMELIN("DeviceType").ToString()
                If strDeviceType = "VC4" Or strDeviceType = "VC2" Then
                    ' This is a string comparison, done character by character, not a numeric one.
                    ' So "02098" disables the function and "02100" keeps it. A value without the
                    ' leading zero, such as "2100", also passes because '2' sorts after '0'.
                    If drZENMELIN("FirmwareVersion").ToString() < "02099" Then
                        accessGroupFuncEnable = False
                    End If
                End If
            End While
            drZENMELIN.Close()
        End If

        Return accessGroupFuncEnable

    End Function

    ' View settings in treeview

    Private Sub tmrShowDeviceList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrShowDeviceList.Tick

        ' The timer is disabled first so that the tree is loaded only once per time the timer is
        ' started.
        tmrShowDeviceList.Enabled = False
        LoadDeviceList()

    End Sub

    Private Sub LoadDeviceList()
        Dim strCmd As String
        Dim drZENMELIN01 As OleDbDataReader
        Dim drZENMELIN02 As OleDbDataReader
        Dim drZENMELIN03 As OleDbDataReader
        Dim drZENMELIN04 As OleDbDataReader
        Dim drZENMELIN05 As OleDbDataReader
        Dim drZENMELIN06 As OleDbDataReader
        ' index is never assigned before the loop, so it begins at the Integer default of 0. It
        ' always equals the position of the current device's top-level node.
        Dim index As Int32
        Dim strBoardTypeText As String
        Dim strExpBoardType As String
        Dim intExpBoardTypeCount As Integer

        Cursor.Current = Cursors.WaitCursor

        ' The wait dialog is shown for the whole load and is disposed at End Using.
        Using status As DevExpress.Utils.WaitDialogForm = New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, New Size(1200, 80))

            ' BeginUpdate and EndUpdate suppress redraws while nodes are added. The checklist, the
            ' combo and the tree's top-level nodes are cleared together so all three list devices
            ' in the same DeviceName order.
            tvwDeviceList.BeginUpdate()
            tvwDeviceList.Nodes.Clear()
            clbFuDeviceList.Items.Clear()
            cbeEpController.Properties.Items.Clear()

            strCmd = "SELECT * FROM System_Device ORDER BY DeviceName"
            drZENMELIN01 = cmdExcuteReader(strCmd)

            Cursor.Current = Cursors.WaitCursor
            While (drZENMELIN01.Read())
                clbFuDeviceList.Items.Add(drZENMELIN01("DeviceName").ToString())
                cbeEpController.Properties.Items.Add(drZENMELIN01("DeviceName").ToString())

                tvwDeviceList.Nodes.Add(drZENMELIN01("DeviceName").ToString())
                ' Each device's first child is an info node reading "cit0011 | type | IP". Under
                ' it, the door, reader, input and output groups are added in that order. The later
                ' Nodes(0) to Nodes(3) references depend on that order.
                tvwDeviceList.Nodes(index).Nodes.Add(cit0011 + " | " + drZENMELIN01("DeviceType").ToString() + " | " + drZENMELIN01("DeviceIP").ToString() + "")
                tvwDeviceList.Nodes(index).Nodes(0).Nodes.Add(cit0012)

                ' CAST to INT sorts the IDs numerically, so "10" follows "9" rather than "1". The
                ' same applies to the reader, input and output queries below.
                strCmd = "SELECT * FROM System_Device_Door WHERE DeviceID = N'" + Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") + "' ORDER BY CAST(DoorID AS INT)"
                drZENMELIN02 = cmdExcuteReader(strCmd)
                While (drZENMELIN02.Read())
                    tvwDeviceList.Nodes(index).Nodes(0).Nodes(0).Nodes.Add(drZENMELIN02("DoorName").ToString())
                End While
                drZENMELIN02.Close()

                tvwDeviceList.Nodes(index).Nodes(0).Nodes.Add(cit0013)
                strCmd = "SELECT * FROM System_Device_Reader WHERE DeviceID = N'" + Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") + "' ORDER BY CAST(ReaderID AS INT)"
                drZENMELIN06 = cmdExcuteReader(strCmd)
                While (drZENMELIN06.Read())
                    tvwDeviceList.Nodes(index).Nodes(0).Nodes(1).Nodes.Add(drZENMELIN06("ReaderName").ToString())
                End While
                drZENMELIN06.Close()

                tvwDeviceList.Nodes(index).Nodes(0).Nodes.Add(cit0014)
                ' Inputs are grouped by InputStatusType first, then ordered by ID within each
                ' type.
                strCmd = "SELECT * FROM System_Device_Input WHERE DeviceID = N'" + Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") + "' ORDER BY CAST(InputStatusType AS INT), CAST(InputID AS INT)"
                drZENMELIN03 = cmdExcuteReader(strCmd)
                While (drZENMELIN03.Read())
                    tvwDeviceList.Nodes(index).Nodes(0).Nodes(2).Nodes.Add(drZENMELIN03("InputName").ToString())
                End While
                drZENMELIN03.Close()

                tvwDeviceList.Nodes(index).Nodes(0).Nodes.Add(cit0015)
                strCmd = "SELECT * FROM System_Device_Output WHERE DeviceID = N'" + Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") + "' ORDER BY CAST(OutputID AS INT)"
                drZENMELIN04 = cmdExcuteReader(strCmd)
                While (drZENMELIN04.Read())
                    tvwDeviceList.Nodes(index).Nodes(0).Nodes(3).Nodes.Add(drZENMELIN04("OutputName").ToString())
                End While
                drZENMELIN04.Close()

                ' The counter restarts per device. It is incremented right after each board node
                ' is added, so it equals that node's position among the device's children, where
                ' position 0 is the info node.
                intExpBoardTypeCount = 0
                ' Only boards with ExpBoardEnable = '1' are listed, ordered by ExpBoardAddress.
                strCmd = "SELECT * FROM System_Device_ExpBoard WHERE DeviceID =   N'" + Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") + "' AND ExpBoardEnable = '1' ORDER BY ExpBoardAddress"
                drZENMELIN05 = cmdExcuteReader(strCmd)
                If (drZENMELIN05.HasRows) Then
                    While (drZENMELIN05.Read())
                        ' Stored type "0" is labelled AE16 and any other value RE16.
                        ' DisplaySelectedExpBoardData reverses this mapping.
                        strExpBoardType = IIf(drZENMELIN05("ExpBoardType").ToString() = "0", "AE16", "RE16")
                        tvwDeviceList.Nodes(index).Nodes.Add(cit0020 + " | " + strExpBoardType + " | " + drZENMELIN05("ExpBoardIndex").ToString())
                        intExpBoardTypeCount = intExpBoardTypeCount + 1

                        ' Add input & output
                        If (drZENMELIN05("ExpBoardType").ToString() = "0") Then
                            ' An AE16 board gets one input group at child 0, filled from its own
                            ' inputs (board type '0', same index).
                            tvwDeviceList.Nodes(index).Nodes(intExpBoardTypeCount).Nodes.Add(cit0014)
                            strCmd = "SELECT * FROM System_Device_Input_Exp WHERE DeviceID =   N'" & Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") & "' AND ExpBoardType = N'0' AND ExpBoardIndex = N'" & Replace(drZENMELIN05("ExpBoardIndex").ToString(), "'", "''") & "' ORDER BY CONVERT(INT, InputStatusType), CONVERT(INT, InputID)"
                            drZENMELIN02 = cmdExcuteReader(strCmd)
                            While (drZENMELIN02.Read())
                                tvwDeviceList.Nodes(index).Nodes(intExpBoardTypeCount).Nodes(0).Nodes.Add(drZENMELIN02("InputName").ToString())
                            End While
                            drZENMELIN02.Close()
                        Else
                            ' An RE16 board gets its output group at child 0 and an input group at
                            ' child 1. The inputs are limited to InputStatusType 20, which is why
                            ' Nodes(1) is used below.
                            tvwDeviceList.Nodes(index).Nodes(intExpBoardTypeCount).Nodes.Add(cit0015)

                            strCmd = "SELECT * FROM System_Device_Output_Exp WHERE DeviceID =   N'" & Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") & "' AND ExpBoardType = N'1' AND ExpBoardIndex = N'" & Replace(drZENMELIN05("ExpBoardIndex").ToString(), "'", "''") & "' ORDER BY CONVERT(INT, OutputID)"
                            drZENMELIN02 = cmdExcuteReader(strCmd)
                            While (drZENMELIN02.Read())
                                tvwDeviceList.Nodes(index).Nodes(intExpBoardTypeCount).Nodes(0).Nodes.Add(drZENMELIN02("OutputName").ToString())
                            End While
                            drZENMELIN02.Close()

                            tvwDeviceList.Nodes(index).Nodes(intExpBoardTypeCount).Nodes.Add(cit0014)
                            strCmd = "SELECT * FROM System_Device_Input_Exp WHERE DeviceID =   N'" & Replace(drZENMELIN01("DeviceID").ToString(), "'", "''") & "' AND ExpBoardType = N'1' AND ExpBoardIndex = N'" & Replace(drZENMELIN05("ExpBoardIndex").ToString(), "'", "''") & "' AND InputStatusType = N'20' ORDER BY CONVERT(INT, InputStatusType), CONVERT(INT, InputID)"
                            drZENMELIN02 = cmdExcuteReader(strCmd)
                            While (drZENMELIN02.Read())
                                tvwDeviceList.Nodes(index).Nodes(intExpBoardTypeCount).Nodes(1).Nodes.Add(drZENMELIN02("InputName").ToString())
                            End While
                            drZENMELIN02.Close()
                        End If

                    End While
                End If
                drZENMELIN05.Close()

                ' Advanced once per device so it matches the next top-level node to be added.
                index = index + 1
            End While
            drZENMELIN01.Close()

            tvwDeviceList.EndUpdate()

        End Using

        Cursor.Current = Cursors.Default

    End Sub

    ' Display selected data.

    Private Sub DisplaySelectedControllerData(ByVal paControllerName As String)
        Dim strCmd As String
        Dim drZENMELIN01 As OleDbDataReader
        Dim strExpBoard As String
        Dim astrExpBoard As Array

        ' The device is found by DeviceName. If several rows share a name, each overwrites the
        ' editors and the last row's values remain.
        strCmd = "SELECT * FROM System_Device WHERE DeviceName = N'" + Replace(paControllerName, "'", "''") + "'"
        drZENMELIN01 = cmdExcuteReader(strCmd)
        If Not (drZENMELIN01 Is Nothing) Then
            While (drZENMELIN01.Read())
                cbeCoBoardType.Text = Trim(drZENMELIN01("DeviceType").ToString())
                teCoBoardName.Text = Trim(drZENMELIN01("DeviceName").ToString())
                teCoVersion.Text = Trim(drZENMELIN01("DeviceVersion").ToString())
                teCoIP.Text = Trim(drZENMELIN01("DeviceIP").ToString())
                teCoSubnet.Text = Trim(drZENMELIN01("DeviceSubnet").ToString())
                teCoGateway.Text = Trim(drZENMELIN01("DeviceGateway").ToString())
                teCoMACAddress.Text = Trim(drZENMELIN01("DeviceMAC").ToString())
                teCoPort.Text = Trim(drZENMELIN01("DevicePort").ToString())
                teCoWebPort.Text = Trim(drZENMELIN01("DeviceWebPort").ToString())
                teCoPassword.Text = Trim(drZENMELIN01("DevicePassword").ToString())

                ' ExpansionBoardUse holds one flag character per board, and a blank value is
                ' treated as "0000". Characters 0 to 3 drive checklist items 0 to 3: "0" unchecks
                ' and any other character checks. For example, "1010" checks items 0 and 2.
                If Trim(drZENMELIN01("ExpansionBoardUse").ToString()) = "" Then
                    astrExpBoard = "0000".ToArray
                Else
                    astrExpBoard = Trim(drZENMELIN01("ExpansionBoardUse").ToString()).ToArray
                End If
                clbCoExpBoard.Items(0).CheckState = IIf(astrExpBoard(0) = "0", CheckState.Unchecked, CheckState.Checked)
                clbCoExpBoard.Items(1).CheckState = IIf(astrExpBoard(1) = "0", CheckState.Unchecked, CheckState.Checked)
                clbCoExpBoard.Items(2).CheckState = IIf(astrExpBoard(2) = "0", CheckState.Unchecked, CheckState.Checked)
                clbCoExpBoard.Items(3).CheckState = IIf(astrExpBoard(3) = "0", CheckState.Unchecked, CheckState.Checked)

                cbeCoLocalID.Text = Trim(drZENMELIN01("DeviceLocalID").ToString())
                cbeCoGlobalID.Text = Trim(drZENMELIN01("DeviceGlobalID").ToString())
                ' VC4 stores door control codes that do not match the list order: "0" selects
                ' index 0, "1" selects 2 and "2" selects 1. Any other code leaves the selection
                ' unchanged. Other device types use the stored number directly as the index.
                If Trim(drZENMELIN01("DeviceType").ToString()) = "VC4" Then
                    Dim paramDeviceDoorControlType As Object = drZENMELIN01("DeviceDoorControlType")
                    If paramDeviceDoorControlType = "0" Then
                        cbeCoDoorControlType.SelectedIndex = 0
                    ElseIf paramDeviceDoorControlType = "1" Then
                        cbeCoDoorControlType.SelectedIndex = 2
                    ElseIf paramDeviceDoorControlType = "2" Then
                        cbeCoDoorControlType.SelectedIndex = 1
                    End If
                Else
                    cbeCoDoorControlType.SelectedIndex = CInt(drZENMELIN01("DeviceDoorControlType"))
                End If
                ' The stored event overwrite value is used directly as the list index after
                ' trimming.
                cbeCoEventOverwrite.SelectedIndex = CInt(Trim(drZENMELIN01("DeviceEventOverwrite").ToString()))
                teCoMemo.Text = Trim(drZENMELIN01("DeviceMemo").ToString())
            End While
            drZENMELIN01.Close()
        End If

    End Sub

    Private Sub DisplaySelectedExpBoardData(ByVal paDeviceID As String, ByVal paExpBoardType As String, ByVal paExpBoardIndex As String)
        Dim strCmd As String
        Dim drZENMELIN As OleDbDataReader
        Dim strExpBoardAddress As String

        ' Converts the display label to the stored code: "AE16" becomes "0" and anything else
        ' becomes "1". The result replaces the parameter before it is put into the query.
        paExpBoardType = IIf(paExpBoardType = "AE16", "0", "1")
        strCmd = "SELECT * FROM System_Device_ExpBoard WHERE DeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND ExpBoardType = N'" + paExpBoardType + "' AND ExpBoardIndex = N'" + Replace(paExpBoardIndex, "'", "''") + "'"
        drZENMELIN = cmdExcuteReader(strCmd)
        If Not (drZENMELIN Is Nothing) Then
            While (drZENMELIN.Read())
                ' The controller name is resolved from the board's DeviceID through System_Device.
                cbeEpController.Text = getFieldValue("DeviceName", "System_Device", "DeviceID", Trim(drZENMELIN("DeviceID").ToString()))
                cbeEpBoardType.Text = IIf(Trim(drZENMELIN("ExpBoardType").ToString()) = "0", "AE16", "RE16")
                cbeEpBoardIndex.Text = Trim(drZENMELIN("ExpBoardIndex").ToString())

                ' ExpBoardAddress is stored as a bit value (1, 2, 4 or 8) and shown as its
                ' position 1 to 4. For example, a stored "4" displays "3". Any other value falls
                ' back to "1".
                strExpBoardAddress = "1"
                Select Case Trim(drZENMELIN("ExpBoardAddress").ToString())
                    Case "1"
                        strExpBoardAddress = "1"
                    Case "2"
                        strExpBoardAddress = "2"
                    Case "4"
                        strExpBoardAddress = "3"
                    Case "8"
                        strExpBoardAddress = "4"
                End Select
                cbeEpBoardAddress.Text = strExpBoardAddress

                ' The stored baud rate is a bare number, and " bps" is appended to match the
                ' display form.
                cbeEpBoardBaudRate.Text = Trim(drZENMELIN("ExpBoardBaudRate").ToString()) + " bps"
                teEpBoardName.Text = Trim(drZENMELIN("ExpBoardName").ToString())
                cbeEpArea.Text = Trim(drZENMELIN("ExpBoardLocationArea").ToString())
                cbeEpFloor.Text = Trim(drZENMELIN("ExpBoardLocationFloor").ToString())
                teEpMemo.Text = Trim(drZENMELIN("ExpBoardMemo").ToString())

                ' The raw type code, not the AE16/RE16 label, is kept in the form fields together
                ' with the index and name. If more than one row matches, the last row's values
                ' remain.
                m_ExpBoardType = Trim(drZENMELIN("ExpBoardType").ToString())
                m_ExpBoardIndex = Trim(drZENMELIN("ExpBoardIndex").ToString())
                m_ExpBoardName = Trim(drZENMELIN("ExpBoardName").ToString())
            End While
            drZENMELIN.Close()
        End If

    End Sub

    Private Sub DisplaySelectedDoorData(ByVal strDoorName As String)
        Dim strCmd As String
        Dim drZENMELIN As OleDbDataReader
        Dim strDeviceID As String

        ' The door is found by DoorName. Its reader, input and relay references are turned into
        ' names through getName, scoped by the row's DeviceID.
        strCmd = "SELECT * FROM System_Device_Door WHERE DoorName = N'" + Replace(strDoorName, "'", "''") + "'"
        drZENMELIN = cmdExcuteReader(strCmd)
        If Not (drZENMELIN Is Nothing) Then
            While (drZENMELIN.Read())
                strDeviceID = drZENMELIN("DeviceID").ToString()

                cbeDoorID.Text = Trim(drZENMELIN("DoorID").ToString())
                teDoorName.Text = Trim(drZENMELIN("DoorName").ToString())
                ' DoorEnable "0" clears the check box and any other value sets it.
                ceDrDoorEnable.Checked = IIf(drZENMELIN("DoorEnable").ToString() = "0", False, True)

                ' A blank area or floor, and any reference whose name resolves to blank, displays
                ' itm1003 instead.
                cbeDrArea.Text = IIf(Trim(drZENMELIN("DoorLocationArea").ToString()) = "", itm1003, Trim(drZENMELIN("DoorLocationArea").ToString()))
                cbeDrFloor.Text = IIf(Trim(drZENMELIN("DoorLocationFloor").ToString()) = "", itm1003, Trim(drZENMELIN("DoorLocationFloor").ToString()))
                Dim paramReaderName As String = getName(strDeviceID, drZENMELIN("DoorEntryReader"), "Reader")
                cbeDrEntryReader.Text = IIf(paramReaderName = "", itm1003, paramReaderName)
                paramReaderName = getName(strDeviceID, drZENMELIN("DoorExitReader"), "Reader")
                cbeDrExitReader.Text = IIf(paramReaderName = "", itm1003, paramReaderName)

                Dim paramInputName As String = getName(strDeviceID, drZENMELIN("DoorExit"), "Input")
                cbeDrExit.Text = IIf(paramInputName = "", itm1003, paramInputName)
                paramInputName = getName(strDeviceID, drZENMELIN("DoorContact"), "Input")
                cbeDrContact.Text = IIf(paramInputName = "", itm1003, paramInputName)

                Dim paramOutputName As String = getName(strDeviceID, drZENMELIN("DoorRelay"), "Output")
                cbeDrLock.Text = IIf(paramOutputName = "", itm1003, paramOutputName)

                ' The memo is trimmed like the other text fields. If several doors share the name,
                ' the last row read wins.
                teDrMemo.Text = Trim(drZENMELIN("DoorMemo").ToString())
            End While
            drZENMELIN.Close()
        End If

    End Sub

End Class
