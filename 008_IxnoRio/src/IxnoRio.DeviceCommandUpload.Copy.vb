' Turns operator selections in device grids into queued device commands and, for output and
' arm/disarm commands, records each action as a user control event. Each grid method first finds
' the host's first IPv4 address, then walks every data row of the given grid view. For each
' selected row it reads the device, board and point columns, looks up the device's IP, name and
' system work ID in System_Device, sends RSTART to the device's communication module, and queues
' the command through InsertUploadDataToDevice. Rows with no expansion-board data get a command
' ending in 0 with a plain ID, and board rows get one ending in 1 with a packed code string.
' ReleaseFireAlarm instead walks every device listed in Comm_Device_Status and queues CTR6.
Imports CyteTecon
Imports CyteTecon.Common
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommunicationFunctions

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Imports System

Imports System.Net
Imports System.Net.Sockets

Imports System.Data.OleDb


Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Event text for input mode 2, read by UploadInputModeCommandToDevice when paInputMode is 2.
    ''' </summary>
    Private itmucim2 As String

    ''' <summary>
    ''' Queues an output control (OPC) or output mode (OPM) command for each selected door relay or
    ''' output row and logs a user event for each. When paOutputProtocolType is "OUTPUT_CONTROL",
    ''' paOutputMode is a control code: "FIRE_RELEASE", 0 for off, 1 for on, or 8. Any other type
    ''' selects OPM, and paOutputMode then goes straight through as the protocol value. The grid's
    ''' Name decides which columns are read: door columns when it is gvDoorStatus, output columns
    ''' otherwise. blnShowUploadStatus only controls whether the status window opens afterwards.
    ''' </summary>
    Private Sub UploadOutputOperationCommandToDevice(ByVal grdType As DevExpress.XtraGrid.Views.Grid.GridView, ByVal paOutputProtocolType As String, ByVal paOutputMode As String, ByVal paOutputONTime As String, ByVal paOutputOFFTime As String, ByVal paOutputOPCount As String, ByVal blnShowUploadStatus As Boolean)
        Dim vSelectedDeviceID As Object
        Dim vSelectedSourceDeviceID, vSelectedDeviceIP, vSelectedDeviceName As String
        Dim vSelectedSystemWorkID As Object

        Dim vSelectedDeviceType As String
        Dim vSelectedBoardType, vSelectedBoardIndex As String

        Dim vSelectedDoorID, vSelectedDoorName As String
        Dim vSelectedDoorStatusType As String

        Dim vSelectedOutputName As String

        Dim vSelectedPointID As String
        Dim vSelectedAreaID As String


        Dim vSelectedlInputID As Object

        ' Stays "" when the host has no IPv4 address; this value goes to every queued command and
        ' to the status window.
        Dim vCurHostIPAddress As String = ""

        Dim vOutputProtocol, vOutputONTime, vOutputOFFTime, vOutputOPCount As String

        Dim vComTypeMessage, vCommand, vCode As String

        Dim vSecondMessage As String

        Dim vCommandMessage As String

        Dim vPriority, vGrpID As String
        Dim vCMD, vGDATA1STR, vGDATA2, vGDATA3 As String

        Dim vEventCount As Integer

        ' These defaults matter because an OUTPUT_CONTROL mode that matches no case below still
        ' sends "0" for protocol, ON time, OFF time and count.
        vOutputProtocol = "0"
        vOutputONTime = "0"
        vOutputOFFTime = "0"
        vOutputOPCount = "0"

        vSelectedDeviceName = ""
        vSelectedDoorID = ""
        vSelectedBoardType = ""
        vSelectedBoardIndex = ""
        vSelectedDoorName = ""

        Dim vSelectedOutputID As String = ""
        Dim vSelectedOutputType As String = ""

        vSelectedOutputName = ""
        vSelectedAreaID = ""
        vSelectedPointID = ""
        vSelectedDoorStatusType = ""
        vComTypeMessage = ""
        vCommandMessage = ""

        vEventCount = 0

        ' ***************************************
        ' Host IP Address Setting
        ' ***************************************
        Cursor.Current = Cursors.WaitCursor

        ' The lookup runs before the Try, so a DNS failure reaches the caller instead of the
        ' message box.
        Dim ipEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

        For k As Integer = 0 To ipEntry.AddressList.Length - 1
            If ipEntry.AddressList(k).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                vCurHostIPAddress = ipEntry.AddressList(k).ToString
                Exit For
            End If
        Next

        ' Any exception inside this block ends the loop and shows its message. Commands queued for
        ' earlier rows stay queued, and the status dialog is not shown.
        Try
            ' Maps the requested mode to the protocol and timing fields shared by every row. The
            ' per-row event texts are chosen separately inside the loop.
            If paOutputProtocolType = "OUTPUT_CONTROL" Then
                ' ***************************************
                ' OPC(Output Protocol Control)
                ' ***************************************

                ' Code Setting
                Select Case paOutputMode
                    Case "FIRE_RELEASE" ' Fire Release
                        vOutputProtocol = "0"

                        vOutputONTime = "0"
                        vOutputOFFTime = "0"
                        vOutputOPCount = "0"
                    ' A text mode is compared numerically with 0 and 1 once "FIRE_RELEASE" fails,
                    ' so "1" and "01" both land on the On case. A non-numeric mode other than
                    ' FIRE_RELEASE raises a cast error, which the Catch reports.
                    Case 0 ' Off(Normal)
                        vOutputProtocol = 0

                        vOutputONTime = "0"
                        vOutputOFFTime = "0"
                        vOutputOPCount = "0"
                    Case 1 ' On
                        vOutputProtocol = 1

                        ' Only On carries the caller's ON time; every other mode sends "0".
                        vOutputONTime = paOutputONTime

                        vOutputOFFTime = "0"
                        vOutputOPCount = "0"
                    ' This case is matched as text, so only "8" itself reaches it.
                    Case "8"
                        vOutputProtocol = "8"

                        vOutputONTime = "0"
                        vOutputOFFTime = "0"
                        vOutputOPCount = "0"
                End Select
            Else
                ' Code Setting
                vOutputProtocol = paOutputMode
                ' OPM rows send blank timing fields, so the ON-time message formatting below is
                ' never reached in this mode.
                vOutputONTime = ""
                vOutputOFFTime = ""
                vOutputOPCount = ""
            End If

            ' Walks every data row, selected or not. Each master row is expanded before its
            ' selection is tested.
            For i As Integer = 0 To grdType.DataRowCount - 1 Step 1
                ' Master Row를 확장시킴
                grdType.ExpandMasterRow(i)

                ' 출력 제어 정보
                If grdType.IsRowSelected(i) Then
                    ' SystemWorkID and DeviceID from the grid feed both the queued command and the
                    ' event log.
                    vSelectedSystemWorkID = grdType.GetRowCellValue(i, "SystemWorkID")
                    vSelectedDeviceID = grdType.GetRowCellValue(i, "DeviceID")

                    vSelectedBoardType = grdType.GetRowCellValue(i, "ExpBoardType")
                    vSelectedBoardIndex = grdType.GetRowCellValue(i, "ExpBoardIndex")

                    ' Door, Output Check(KSX3606)
                    If grdType.Name = "gvDoorStatus" Then
                        ' 문 열림/닫힘 장치를 선택하였을 경우

                        vSelectedlInputID = grdType.GetRowCellValue(i, "DoorRelay") ' Door
                        ' Every row is logged with status type "u", whatever the mode.
                        vSelectedDoorStatusType = "u"

                        ' Door rows log 00/01 for off/on, while output rows log 10/11; both log 20
                        ' for fire release and UL for mode 8.
                        If paOutputProtocolType = "OUTPUT_CONTROL" Then
                            Select Case paOutputMode
                                Case "FIRE_RELEASE"
                                    vComTypeMessage = "20"
                                    vCommandMessage = itmuc20
                                Case 0
                                    vComTypeMessage = "00"
                                    vCommandMessage = itmuc00
                                Case 1
                                    vComTypeMessage = "01"
                                    ' With ON time "0" the text is just itmuc01. With "5" it
                                    ' becomes itmuc01 & " (5" & itmSec & ")".
                                    vCommandMessage = itmuc01 & IIf(vOutputONTime = "0", "", " (" & vOutputONTime & itmSec & ")")
                                Case 8
                                    vSelectedDoorStatusType = "u"
                                    vComTypeMessage = "UL" : vCommandMessage = "문서감지 경보해제"
                            End Select
                        Else
                            ' Modes 0, 1 and 2 map to 30, 31 and 32. Any other mode leaves the
                            ' code and text set by an earlier row, or "" on the first row.
                            Select Case paOutputMode
                                Case 0
                                    vComTypeMessage = "30"
                                    vCommandMessage = itmucom0
                                Case 1
                                    vComTypeMessage = "31"
                                    vCommandMessage = itmucom1
                                Case 2
                                    vComTypeMessage = "32"
                                    vCommandMessage = itmucom2
                            End Select
                        End If

                        ' Door identity and location are kept for the event log. The output fields
                        ' keep their "" defaults in this branch.
                        vSelectedDoorID = grdType.GetRowCellValue(i, "DoorID")
                        vSelectedDoorName = grdType.GetRowCellValue(i, "DoorName")

                        vSelectedAreaID = grdType.GetRowCellValue(i, "DoorLocationArea")
                        vSelectedPointID = grdType.GetRowCellValue(i, "DoorLocationFloor")
                    Else
                        ' 출력 장치를 선택하였을 경우

                        vSelectedlInputID = grdType.GetRowCellValue(i, "OutputID") ' Output
                        ' Output rows take their input ID from OutputID, which is also logged as
                        ' the output ID below.
                        vSelectedDoorStatusType = "u"

                        If paOutputProtocolType = "OUTPUT_CONTROL" Then
                            Select Case paOutputMode
                                Case "FIRE_RELEASE"
                                    vComTypeMessage = "20"
                                    vCommandMessage = itmuc20
                                Case 0
                                    ' For outputs, off logs 10 rather than the 00 used for doors.
                                    vComTypeMessage = "10"
                                    vCommandMessage = itmuc10
                                Case 1
                                    vComTypeMessage = "11"
                                    ' ON time "0" or "65535" gives no suffix. Any other value has
                                    ' its last character dropped, so "50" is shown as " (5" &
                                    ' itmSec & ")". An empty ON time makes the length negative and
                                    ' raises an error that the Catch reports.
                                    Select Case vOutputONTime
                                        Case "0", "65535"
                                            vSecondMessage = ""
                                        Case Else
                                            vSecondMessage = " (" & Strings.Left(vOutputONTime, vOutputONTime.Length - 1) & itmSec & ")"
                                    End Select
                                    vCommandMessage = itmuc11 & vSecondMessage
                                Case 8
                                    vSelectedDoorStatusType = "u"
                                    vComTypeMessage = "UL" : vCommandMessage = "문서감지 경보해제"
                            End Select
                        Else
                            Select Case paOutputMode
                                Case 0
                                    vComTypeMessage = "30"
                                    vCommandMessage = itmucom0
                                Case 1
                                    vComTypeMessage = "31"
                                    vCommandMessage = itmucom1
                                Case 2
                                    vComTypeMessage = "32"
                                    vCommandMessage = itmucom2
                            End Select
                        End If

                        ' Output identity and location are kept for the event log. The door fields
                        ' keep their "" defaults in this branch.
                        vSelectedOutputID = grdType.GetRowCellValue(i, "OutputID")
                        vSelectedOutputType = grdType.GetRowCellValue(i, "OutputType")
                        vSelectedOutputName = grdType.GetRowCellValue(i, "OutputName")

                        vSelectedAreaID = grdType.GetRowCellValue(i, "OutputLocationArea")
                        vSelectedPointID = grdType.GetRowCellValue(i, "OutputLocationFloor")
                    End If
                    ' ***************************************
                    ' Get Device Information
                    ' ***************************************
                    vSelectedSourceDeviceID = getFieldValue("SystemWorkID", "System_Device", "DeviceID", vSelectedDeviceID)

                    ' Get Output Information
                    vSelectedDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", vSelectedDeviceID)
                    ' All three lookups are keyed on the grid's DeviceID. The restart below
                    ' receives the SystemWorkID from System_Device, not the one read from the
                    ' grid.
                    vSelectedDeviceName = getFieldValue("DeviceName", "System_Device", "DeviceID", vSelectedDeviceID)

                    ' MCU Unit Communication Restart
                    CommunicationModuleControl(vCurHostIPAddress, vSelectedDeviceIP, "RSTART", vSelectedSourceDeviceID, vSelectedDeviceID)

                    ' The restart above has already been sent, so a row with an empty input ID
                    ' still gets RSTART but no command, event or count.
                    If vSelectedlInputID <> "" Then
                        ' Output Information을 선택하였을 경우

                        vEventCount = vEventCount + 1

                        ' Only when both board type and index are empty does the row take the
                        ' plain path, which sends the raw input ID as the code. If either is set,
                        ' the row takes the packed KS X 3606 path.
                        If vSelectedBoardType = "" And vSelectedBoardIndex = "" Then
                            Select Case paOutputProtocolType
                                Case "OUTPUT_CONTROL"
                                    vCommand = "OPC0"
                                Case "OUTPUT_MODE"
                                    vCommand = "OPM0"
                                Case Else
                                    vCommand = "OPC0"
                            End Select

                            ' Timing fields come from the mode mapping above and are the same for
                            ' every row in this call.
                            InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, _
                                                     vCommand, vSelectedlInputID, vOutputProtocol, vOutputONTime, vOutputOFFTime, vOutputOPCount, "", "SW")
                        Else
                            ' ***************************************
                            ' MCT Unit INFO
                            ' ***************************************
                            Select Case paOutputProtocolType
                                ' Board rows use the same OPC/OPM split with a 1 suffix, and
                                ' unknown protocol types fall back to OPC1.
                                Case "OUTPUT_CONTROL"
                                    vCommand = "OPC1"
                                Case "OUTPUT_MODE"
                                    vCommand = "OPM1"
                                Case Else
                                    vCommand = "OPC1"
                            End Select

                            ' *****************************************
                            ' KS X 3606 Data Message
                            ' *****************************************
                            vPriority = "1"
                            ' Priority and device type are fixed at "1". The group ID is the board
                            ' index exactly as it appears in the grid, with no padding.
                            vSelectedDeviceType = "1"
                            vGrpID = vSelectedBoardIndex
                            vCMD = "00"
                            vGDATA1STR = "0"
                            ' Keeps the last two characters, so ID 7 becomes "07" and ID 123
                            ' becomes "23".
                            vGDATA2 = Strings.Right("00" & vSelectedlInputID, 2)
                            vGDATA3 = "00"


                            ' Example: board index "3" and input ID 5 give
                            ' "1"+"1"+"3"+"00"+"0"+"05"+"00" = "1130000500".
                            vCode = vPriority & vSelectedDeviceType & vGrpID & vCMD & vGDATA1STR & vGDATA2 & vGDATA3

                            ' 출력제어 명령지시
                            InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, _
                                vCommand, vCode, vOutputProtocol, vOutputONTime, vOutputOFFTime, vOutputOPCount, "", "SW")
                        End If

                        ' One event per queued command, stamped with the logged-in user's ID and
                        ' name. gLoginName fills two slots.
                        InsertUserControlEvent(vSelectedSystemWorkID, _
                                      vSelectedDeviceID, vSelectedDoorStatusType, vComTypeMessage, vCommandMessage, "", "", "", "", "", _
                                      vSelectedDeviceID, vSelectedDeviceIP, vSelectedDeviceName, "", "", _
                                      vSelectedDoorID, vSelectedDoorName, "", _
                                      vSelectedOutputID, "", vSelectedOutputName, vSelectedAreaID, vSelectedPointID, _
                                      gLoginID, gLoginName, gLoginName, "", "", "", "", "", "")

                    End If
                End If
            Next

            ' This reset only runs on success; the Catch resets the cursor itself.
            Cursor.Current = Cursors.Default

            ' The window opens only if at least one row queued a command and the caller asked for
            ' it.
            If vEventCount <> 0 And blnShowUploadStatus = True Then
                ' The window opens modeless, owned by this form, and is told the host IP, the
                ' control type and the current view title.
                Dim dlg As New CommunicationStatus

                dlg.gSenderIPAddress = vCurHostIPAddress
                dlg.gCommunicationType = "DEVICE_CONTROL"
                dlg.gCommunicationTypeName = lbViewTitle.Text
                dlg.Show(Me)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Queues an arm or disarm command for each selected door row that has an entry reader and logs
    ''' a user event for it. paProtocolType is passed through unchanged as the command, and
    ''' paArmDisarmMode is sent as the value after a fixed "1". The status window always opens when
    ''' anything was queued.
    ''' </summary>
    Private Sub UploadArmDisarmCommandToDevice(ByVal grdType As DevExpress.XtraGrid.Views.Grid.GridView, ByVal paProtocolType As String, ByVal paArmDisarmMode As String)
        Dim vSelectedDeviceID As Object
        Dim vSelectedSourceDeviceID, vSelectedDeviceIP, vSelectedDeviceName As String
        Dim vSelectedSystemWorkID As Object

        Dim vSelectedlInputID As Object
        Dim vSelectedDoorStatusType As String

        Dim vSelectedDoorID, vSelectedDoorName As String

        Dim vCurHostIPAddress As String = ""

        Dim vUploadStatus As Boolean = False

        Dim vCommandTypeMessage, vCommandMessage, vCommandMessageCode As String
        Dim vSelectedDoorLocationArea, vSelectedDoorLocationFloor As String

        Dim vEventCount As Integer

        vSelectedDeviceName = ""
        vSelectedDoorID = ""
        vSelectedDoorName = ""

        vCommandMessage = ""
        vCommandTypeMessage = ""
        vCommandMessageCode = ""
        vSelectedDoorLocationArea = ""
        vSelectedDoorLocationFloor = ""

        vEventCount = 0

        ' ***************************************
        ' Host IP Address Setting
        ' ***************************************
        Cursor.Current = Cursors.WaitCursor

        Dim ipEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

        For k As Integer = 0 To ipEntry.AddressList.Length - 1
            If ipEntry.AddressList(k).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                vCurHostIPAddress = ipEntry.AddressList(k).ToString
                Exit For
            End If
        Next

        Try
            For i As Integer = 0 To grdType.DataRowCount - 1 Step 1
                ' Master Row를 확장시킴
                grdType.ExpandMasterRow(i)

                If grdType.IsRowSelected(i) Then
                    ' ***************************************
                    ' Get Device Information
                    ' ***************************************
                    vSelectedSystemWorkID = grdType.GetRowCellValue(i, "SystemWorkID")
                    vSelectedDeviceID = grdType.GetRowCellValue(i, "DeviceID")

                    ' The entry reader value is both the presence test below and the ID sent with
                    ' the command.
                    vSelectedlInputID = grdType.GetRowCellValue(i, "DoorEntryReader")

                    ' Get grpid
                    vSelectedSourceDeviceID = getFieldValue("SystemWorkID", "System_Device", "DeviceID", vSelectedDeviceID)

                    ' Get door name of selected device
                    vSelectedDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", vSelectedDeviceID)
                    vSelectedDeviceName = getFieldValue("DeviceName", "System_Device", "DeviceID", vSelectedDeviceID)

                    vSelectedDoorStatusType = "u"

                    ' paArmDisarmMode is converted to a number, so "0" or "0.0" means disarm (02)
                    ' and any other number, such as "1", means arm (03). Non-numeric text raises
                    ' an error that the Catch reports.
                    vCommandTypeMessage = IIf(CDbl(paArmDisarmMode) = 0, "02", "03") ' "02" : Disarm, "03" : Arm
                    vCommandMessage = IIf(CDbl(paArmDisarmMode) = 0, itmuc02, itmuc03)

                    ' Get Door Information
                    vSelectedDoorID = grdType.GetRowCellValue(i, "DoorID")
                    vSelectedDoorName = grdType.GetRowCellValue(i, "DoorName")

                    vSelectedDoorLocationArea = grdType.GetRowCellValue(i, "DoorLocationArea")
                    vSelectedDoorLocationFloor = grdType.GetRowCellValue(i, "DoorLocationFloor")

                    ' ***************************************
                    ' MCU Unit Communication Restart
                    ' ***************************************
                    ' Reset Communication Module of Selected Device
                    CommunicationModuleControl(vCurHostIPAddress, vSelectedDeviceIP, "RSTART", vSelectedSourceDeviceID, vSelectedDeviceID)

                    ' The restart above is sent even when the reader is empty. Only rows with a
                    ' reader queue a command, log an event and count toward the status window.
                    If vSelectedlInputID <> "" Then
                        ' Door Information을 선택하였을 경우

                        vEventCount = vEventCount + 1

                        ' MCT Unit control command upload(Device, Door, Output)
                        InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, _
                                           paProtocolType, vSelectedlInputID, "1", paArmDisarmMode, "", "", "", "SW")

                        ' ***************************************
                        ' MCT Unit INFO
                        ' ***************************************
                        InsertUserControlEvent(vSelectedSystemWorkID, _
                                      vSelectedDeviceID, vSelectedDoorStatusType, vCommandTypeMessage, vCommandMessage, "", "", "", "", "", _
                                      vSelectedDeviceID, vSelectedDeviceIP, vSelectedDeviceName, "", "", _
                                      vSelectedDoorID, vSelectedDoorName, "", "", "", "", vSelectedDoorLocationArea, vSelectedDoorLocationFloor, _
                                      gLoginID, gLoginName, gLoginName, "", "", "", "", "", "")
                    End If

                    ' Set for every selected row, with or without a reader. The event count below
                    ' is what shows whether anything was queued.
                    vUploadStatus = True
                End If
            Next

            Cursor.Current = Cursors.Default

            ' With no show flag, this method always opens the status window once at least one door
            ' command was queued.
            If vEventCount <> 0 And vUploadStatus = True Then
                Dim dlg As New CommunicationStatus

                dlg.gSenderIPAddress = vCurHostIPAddress
                dlg.gCommunicationType = "ARM_DISARM_CONTROL"
                dlg.gCommunicationTypeName = lbViewTitle.Text
                dlg.Show(Me)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Queues a CTR6 command to every device listed in Comm_Device_Status, in SystemWorkID then
    ''' DeviceID order, whatever the grid selection. It has no Catch, so a database or network error
    ''' goes to the caller, after the Finally closes the reader.
    ''' </summary>
    Private Sub ReleaseFireAlarm()
        Dim vSQLText As String
        Dim vDataReader As OleDbDataReader

        Dim vSelectedDeviceID, vSelectedDeviceIP As String

        Dim vSelectedSystemWorkID As String

        Dim vCurHostIPAddress As String = ""


        Cursor.Current = Cursors.WaitCursor

        ' ***************************************
        ' Host IP Address Setting
        ' ***************************************
        Dim ipEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

        For k As Integer = 0 To ipEntry.AddressList.Length - 1
            If ipEntry.AddressList(k).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                vCurHostIPAddress = ipEntry.AddressList(k).ToString
                Exit For
            End If
        Next


        vSQLText = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"
        ' A reader of Nothing means nothing is restarted or queued.
        vDataReader = cmdExcuteReader(vSQLText)

        Try
        If Not vDataReader Is Nothing Then
            While vDataReader.Read()
                vSelectedSystemWorkID = vDataReader.Item("SystemWorkID")

                vSelectedDeviceID = vDataReader.Item("DeviceID")
                ' The device IP comes from System_Device. The work ID comes from the status table
                ' row itself, unlike the grid methods, which look it up.
                vSelectedDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", vSelectedDeviceID)

                ' MCU Unit Communication Restart
                CommunicationModuleControl(vCurHostIPAddress, vSelectedDeviceIP, "RSTART", vSelectedSystemWorkID, vSelectedDeviceID)

                ' RSTART has already been sent for this row. CTR6 is queued only when both IDs are
                ' non-empty, with every other command field blank.
                If vSelectedSystemWorkID <> "" And vSelectedDeviceID <> "" Then
                    InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, _
                         "CTR6", "", "", "", "", "", "", "SW")
                End If
            End While

            ' On success the reader is closed after every row has been read.
            vDataReader.Close()
        End If
        Finally
            ' This also runs when a row fails, so the reader is closed on both the normal and the
            ' error path.
            If Not vDataReader Is Nothing Then vDataReader.Close()
        End Try

        vDataReader = Nothing
    End Sub

    ''' <summary>
    ''' Queues an input mode command (IPM) for each selected input row. paInputMode is sent as the
    ''' mode value: 0 and 2 have their own event texts, and any other value is still sent. The input
    ''' status type from the grid is passed raw to plain devices and remapped for expansion-board
    ''' devices. blnShowUploadStatus controls whether the status window opens.
    ''' </summary>
    Private Sub UploadInputModeCommandToDevice(ByVal grdType As DevExpress.XtraGrid.Views.Grid.GridView, ByVal paInputMode As String, ByVal blnShowUploadStatus As Boolean)
        Dim vSelectedDeviceID As Object
        Dim vSelectedSourceDeviceID, vSelectedDeviceIP, vSelectedDeviceName As String

        Dim vSelectedlInputID As Object

        Dim vSelectedDeviceType As String
        Dim vSelectedBoardType, vSelectedBoardIndex As String

        Dim vSelectedInputType, vSelectedInputStatusType, vSelectedInputName As String
        Dim vSelectedDoorStatusType As String

        Dim vSelectedSystemWorkID As Object

        Dim vCurHostIPAddress As String = ""

        Dim vCommTypeMessage As String

        Dim vCommandMessage As String

        Dim vMsgAreaCode As String

        Dim vSelectedPointID As String
        Dim vSelectedAreaID As String

        Dim vInputMode, vInputLevelUse As String
        Dim vCommand, vCode As String

        Dim vEventCount As Integer


        vInputMode = "2"

        vSelectedDeviceName = ""
        vMsgAreaCode = ""
        vSelectedInputType = ""
        vSelectedInputName = ""
        vSelectedAreaID = ""
        vSelectedPointID = ""

        vSelectedDoorStatusType = ""
        vCommTypeMessage = ""
        vCommandMessage = ""

        vEventCount = 0

        ' ***************************************
        ' Host IP Address Setting
        ' ***************************************
        Cursor.Current = Cursors.WaitCursor

        Dim ipEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

        For k As Integer = 0 To ipEntry.AddressList.Length - 1
            If ipEntry.AddressList(k).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                vCurHostIPAddress = ipEntry.AddressList(k).ToString
                Exit For
            End If
        Next

        Try
            For i As Integer = 0 To grdType.DataRowCount - 1 Step 1
                ' Master Row를 확장시킴
                grdType.ExpandMasterRow(i)

                If grdType.IsRowSelected(i) Then
                    ' ***************************************
                    ' Get Device Information
                    ' ***************************************
                    vSelectedSystemWorkID = grdType.GetRowCellValue(i, "SystemWorkID")
                    vSelectedDeviceID = grdType.GetRowCellValue(i, "DeviceID")

                    vSelectedBoardType = grdType.GetRowCellValue(i, "ExpBoardType")
                    vSelectedBoardIndex = grdType.GetRowCellValue(i, "ExpBoardIndex")
                    ' Device type is "0" for an empty board type and "1" otherwise. Unlike the
                    ' output path, the board index is not checked here.
                    vSelectedDeviceType = IIf(vSelectedBoardType = "", "0", "1")

                    ' Input status type is sent as-is on the IPM0 path and remapped before packing
                    ' on the IPM1 path.
                    vSelectedInputStatusType = grdType.GetRowCellValue(i, "InputStatusType")
                    vInputLevelUse = "0"

                    vSelectedlInputID = grdType.GetRowCellValue(i, "InputID")
                    vSelectedDoorStatusType = "u"

                    ' Mode 0 gives 40 and mode 2 gives 42. Any other mode keeps the values from an
                    ' earlier row. The comparison is numeric, so non-numeric text raises an error
                    ' that the Catch reports.
                    Select Case paInputMode
                        Case 0
                            vCommTypeMessage = "40"
                            vCommandMessage = itmucim0
                        Case 2
                            vCommTypeMessage = "42"
                            vCommandMessage = itmucim2
                    End Select

                    vSelectedInputType = grdType.GetRowCellValue(i, "InputType")
                    vSelectedInputName = grdType.GetRowCellValue(i, "InputName")

                    vSelectedAreaID = grdType.GetRowCellValue(i, "InputLocationArea")
                    vSelectedPointID = grdType.GetRowCellValue(i, "InputLocationFloor")

                    ' Get grpid
                    vSelectedSourceDeviceID = getFieldValue("SystemWorkID", "System_Device", "DeviceID", vSelectedDeviceID)

                    vSelectedDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", vSelectedDeviceID)
                    vSelectedDeviceName = getFieldValue("DeviceName", "System_Device", "DeviceID", vSelectedDeviceID)

                    ' ***************************************
                    ' Reset Communcation Module of Selected Device
                    ' ***************************************
                    CommunicationModuleControl(vCurHostIPAddress, vSelectedDeviceIP, "RSTART", vSelectedSourceDeviceID, vSelectedDeviceID)

                    ' RSTART has already been sent for this row. Only rows with an input ID queue
                    ' a command and count toward the status window.
                    If vSelectedlInputID <> "" Then
                        vEventCount = vEventCount + 1

                        ' Plain devices send the status type, input ID and mode as separate fields
                        ' instead of a packed code.
                        If vSelectedDeviceType = "0" Then
                            vCommand = "IPM0"

                            ' ***************************************
                            ' MCT Unit INFO
                            ' ***************************************
                            InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, vCommand, _
                                                    vSelectedInputStatusType, vSelectedlInputID, paInputMode, "", "", "", "SW")
                        Else
                            vCommand = "IPM1"
                            ' Grid status "10" becomes "0", "20" becomes "1", and anything else,
                            ' including blank, becomes "10".
                            Select Case vSelectedInputStatusType
                                Case "10"
                                    vSelectedInputStatusType = "0"
                                Case "20"
                                    vSelectedInputStatusType = "1"
                                Case Else
                                    vSelectedInputStatusType = "10"
                            End Select

                            ' Example: board type "2", index "1", status "20" (mapped to "1") and
                            ' input 3 give "1"+"2"+"1"+"01"+"0"+"03"+"00" = "1210100300".
                            vCode = vSelectedDeviceType & vSelectedBoardType & vSelectedBoardIndex & Strings.Right("00" & vSelectedInputStatusType, 2) & _
                                    vInputLevelUse & Strings.Right("00" & vSelectedlInputID, 2) & "00"

                            InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, vCommand, _
                                vCode, paInputMode, "", "", "", "", "SW")
                        End If
                    End If
                End If
            Next

            Cursor.Current = Cursors.Default

            ' The window opens only if at least one input command was queued and the caller asked
            ' for it.
            If vEventCount <> 0 And blnShowUploadStatus = True Then
                Dim dlg As New CommunicationStatus

                dlg.gSenderIPAddress = vCurHostIPAddress
                dlg.gCommunicationType = "DEVICE_CONTROL"
                dlg.gCommunicationTypeName = lbViewTitle.Text
                dlg.Show(Me)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
