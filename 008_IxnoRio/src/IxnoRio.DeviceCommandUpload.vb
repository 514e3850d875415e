' Queues device control commands for the rows a user has selected in a DevExpress grid and records
' each action as a user control event. Each routine first takes the local machine's first IPv4
' address as the sender. For every selected row it reads the device's IP, name and SystemWorkID
' from System_Device, sends "RSTART" to the communication module, and only then queues one or more
' command rows through InsertUploadDataToDevice. The output, arm/disarm and input-mode routines
' open a CommunicationStatus window keyed by the sender IP when at least one command was queued.
' The fire-alarm release instead sends CTR6 to every device listed in Comm_Device_Status.
Imports System.Net
Imports System.Net.Sockets
Imports CyteTecon
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Texts written to the user control event log: itmuc00/itmuc01 for door OUTPUT_CONTROL modes 0
    ''' and 1, itmuc10/itmuc11 for the same modes on output rows, itmuc02/itmuc03 for arm and
    ''' disarm, itmuc20 for FIRE_RELEASE and itmucom0 for OUTPUT_MODE 0.
    ''' </summary>
    Dim itmuc00 As String
    Dim itmuc01 As String
    Dim itmuc02 As String
    Dim itmuc03 As String
    Dim itmuc10 As String
    Dim itmuc11 As String
    Dim itmuc20 As String
    Dim itmucom0 As String
    ''' <summary>
    ''' Unit suffix placed after the shortened ON time in mode-1 event texts.
    ''' </summary>
    Dim itmSec As String
    ''' <summary>
    ''' Event text logged for input mode 2 by UploadInputModeCommandToDevice.
    ''' </summary>
    Private itmucim2 As String

    ''' <summary>
    ''' Sends an output control or output mode command for each selected door or output row. With
    ''' "OUTPUT_CONTROL", paOutputMode is FIRE_RELEASE, 0, 1 or 8, and paOutputONTime is used only
    ''' for mode 1. Any other protocol passes paOutputMode through as the bit type with blank times.
    ''' </summary>
    Private Sub UploadOutputOperationCommandToDevice(ByVal grdType As DevExpress.XtraGrid.Views.Grid.GridView, _
                                                    ByVal paOutputProtocolType As String, _
                                                    ByVal paOutputMode As String, _
                                                    ByVal paOutputONTime As String, ByVal paOutputOFFTime As String, ByVal paOutputOPCount As String, _
                                                    ByVal blnShowUploadStatus As Boolean)
        ' Stays empty if the host has no IPv4 address; whatever it holds is passed as sender to
        ' every call and to the status window.
        Dim strSenderIP As String = ""
        Dim strBitType As String = "0"
        Dim strBitONTime As String = "0"
        Dim strBitOFFTime As String = "0"
        Dim strBitOPCount As String = "0"
        Dim strDeviceIP As String = ""
        Dim strDeviceName As String = ""
        Dim strDoorID As String = ""

        Dim strExpBoardType As String = ""
        Dim strExpBoardIndex As String = ""
        Dim strDoorName As String = ""
        Dim strOutputID As String
        Dim strSWID, strFID, strRID, strCommandData As String
        Dim strUserEventCommandCode As String = ""
        Dim strUserEventCode As String = ""
        Dim strProtocolTypeForCommandData As String = ""
        Dim strObject1ID As String = ""
        Dim strObject1Name As String = ""
        Dim strObject1Type As String = ""
        Dim strCommandCode As String = ""


        Dim strCommandDataValue As String
        Dim strTmpID As String
        Dim strOutputConstraint0, strOutputConstraint0MODE, strOutputConstraint1, strOutputConstraint2, strOutputConstraint3 As String
        Dim strOutputConstraint4, strOutputConstraint5, strOutputConstraint21, strOutputConstraint50 As String
        Dim strOutputType, strSecondData, strOutputONTime, strOutputOFFTime, strOutputOPCount As String
        Dim strLocationArea, strLocationFloor As String
        strLocationArea = ""
        strLocationFloor = ""


        Dim arrDeviceID As Object
        Dim arrExpBoardType As Object
        Dim arrExpBoardIndex As Object
        ' Counts rows that actually queued a command; only a nonzero count opens the status window
        ' at the end.
        Dim intMaxDeviceID As Integer = 0
        Dim strDoorEntryReader As Object
        Dim strDoorExitReader As Object
        Dim arrDoorRelay As Object

        ' The DNS lookup below sits outside the Try, so an exception from it reaches the caller
        ' instead of the message box.
        Cursor.Current = Cursors.WaitCursor

        'Sender IP Address를 찾는다.
        Dim hostEntries As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName())
        ' Takes the first IPv4 entry of the host's address list and skips IPv6 entries, so a
        ' dual-stack host still reports an IPv4 sender.
        For i = 0 To hostEntries.AddressList.Length - 1
            If hostEntries.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                'IPv4
                strSenderIP = hostEntries.AddressList(i).ToString
                Exit For
            End If
        Next

        Try
            ' Bit fields for device-level outputs: FIRE_RELEASE, 0 and 8 send zero times, and mode
            ' 1 carries the caller's ON time. A mode outside these four leaves all four fields at
            ' "0" from their declarations.
            If paOutputProtocolType = "OUTPUT_CONTROL" Then
                Select Case paOutputMode
                    Case "FIRE_RELEASE"
                        strBitType = "0"
                        strBitONTime = "0"
                        strBitOFFTime = "0"
                        strBitOPCount = "0"
                    ' paOutputMode is a String, so once the FIRE_RELEASE test fails, Case 0 and
                    ' Case 1 compare it numerically; "0" and "00" both match here.
                    Case 0
                        strBitType = 0  'peculiar bit 5 - 0 : OFF, 1 : ON, 2 : TOGGLE, 3 : ON & OFF, 4 : OFF & ON
                        strBitONTime = "0"
                        strBitOFFTime = "0"
                        strBitOPCount = "0"
                    Case 1
                        strBitType = 1
                        strBitONTime = paOutputONTime
                        strBitOFFTime = "0"
                        strBitOPCount = "0"
                    ' Mode "8" is sent as bit type "8" with zero times; the event log records it
                    ' under command code UL.
                    Case "8"
                        strBitType = "8"
                        strBitONTime = "0"
                        strBitOFFTime = "0"
                        strBitOPCount = "0"
                End Select
            Else
                strBitType = paOutputMode 'peculiar bit 5 - 0 : OFF, 1 : ON, 2 : TOGGLE, 3 : ON & OFF, 4 : OFF & ON
                strBitONTime = ""
                strBitOFFTime = ""
                strBitOPCount = ""
            End If

            ' Every row is expanded, but only selected rows are processed; rows are addressed by
            ' data row index.
            For i As Integer = 0 To grdType.DataRowCount - 1 'expand all master row : grid의 마스터 로우 Empty 문제 방지
                grdType.ExpandMasterRow(i, 0)
                Dim varSWID As Object
                If grdType.IsRowSelected(i) = True Then
                    varSWID = grdType.GetRowCellValue(i, "SystemWorkID")
                    arrDeviceID = grdType.GetRowCellValue(i, "DeviceID")

                    ' Empty ExpBoardType and ExpBoardIndex together mark a device-level output.
                    ' Any non-empty value routes the row to the expansion-board OPC1/OPM1 command
                    ' further down.
                    strExpBoardType = grdType.GetRowCellValue(i, "ExpBoardType")
                    strExpBoardIndex = grdType.GetRowCellValue(i, "ExpBoardIndex")
                    strDoorEntryReader = ""
                    strDoorExitReader = ""

                    ' 출력보드라면 아래쪽으로 출력/제어보드라면 방관문상태/정보조회로 가서
                    If grdType.Name = "gvDoorStatus" Then
                        strDoorEntryReader = grdType.GetRowCellValue(i, "DoorEntryReader")
                        strDoorExitReader = grdType.GetRowCellValue(i, "DoorExitReader")
                        arrDoorRelay = grdType.GetRowCellValue(i, "DoorRelay")
                        ' Every branch logs with event command code "u"; only the command code and
                        ' the text differ by mode.
                        strUserEventCommandCode = "u"

                        If paOutputProtocolType = "OUTPUT_CONTROL" Then
                            Select Case paOutputMode
                                Case "FIRE_RELEASE"
                                    ' Door rows log 00/01 for modes 0/1 while output rows log
                                    ' 10/11; FIRE_RELEASE logs 20 and mode 8 logs UL in both
                                    ' layouts.
                                    strCommandCode = "20"
                                    strUserEventCode = itmuc20
                                Case 0
                                    strCommandCode = "00"
                                    strUserEventCode = itmuc00
                                Case 1
                                    strCommandCode = "01"
                                    ' The ON time counts tenths of a second, as in the output branch: "50" gives
                                    ' " (5" & itmSec & ")". "0" and "65535" (unlocked until locked) add no suffix.
                                    strUserEventCode = itmuc01 & If(strBitONTime = "0" Or strBitONTime = "65535", "", " (" & Strings.Left(strBitONTime, strBitONTime.Length - 1) & itmSec & ")")
                                Case 8
                                    strUserEventCommandCode = "u"
                                    strCommandCode = "UL"
                                    strUserEventCode = "문서감지 경보해제"
                            End Select
                        Else
                            ' OUTPUT_MODE codes 30, 31 and 32 are identical for door and output
                            ' rows.
                            Select Case paOutputMode   '0 : LIGHT, 1 : LOCK, 2 : Siren
                                Case 0
                                    strCommandCode = "30"
                                    strUserEventCode = itmucom0
                                Case 1
                                    strCommandCode = "31"
                                    strUserEventCode = itmucom1
                                Case 2
                                    strCommandCode = "32"
                                    strUserEventCode = itmucom2
                            End Select
                        End If
                        ' Door identity and location are read only for door rows, and the Object1
                        ' fields only for output rows. Because one grid never mixes layouts, the
                        ' other set stays empty for the whole call.
                        strDoorID = grdType.GetRowCellValue(i, "DoorID")
                        strDoorName = grdType.GetRowCellValue(i, "DoorName")
                        strLocationArea = grdType.GetRowCellValue(i, "DoorLocationArea")
                        strLocationFloor = grdType.GetRowCellValue(i, "DoorLocationFloor")
                    Else
                        ' For output rows, OutputID is both the relay value tested below and the
                        ' Object1 ID written to the event.
                        arrDoorRelay = grdType.GetRowCellValue(i, "OutputID")
                        strUserEventCommandCode = "u"

                        If paOutputProtocolType = "OUTPUT_CONTROL" Then
                            Select Case paOutputMode
                                Case "FIRE_RELEASE"
                                    strCommandCode = "20"
                                    strUserEventCode = itmuc20
                                Case 0
                                    strCommandCode = "10"
                                    strUserEventCode = itmuc10
                                Case 1
                                    strCommandCode = "11"

                                    ' Builds the same ON-time suffix as the door branch in two
                                    ' steps: the bracketed part first, then itmuc11 is prefixed.
                                    Select Case strBitONTime
                                        Case "0", "65535"
                                            strUserEventCode = ""
                                        Case Else
                                            strUserEventCode = " (" & Strings.Left(strBitONTime, strBitONTime.Length - 1) & itmSec & ")"
                                    End Select
                                    strUserEventCode = itmuc11 & strUserEventCode
                                Case 8
                                    strUserEventCommandCode = "u"
                                    strCommandCode = "UL"
                                    strUserEventCode = "문서감지 경보해제"
                            End Select
                        Else
                            Select Case paOutputMode
                                Case 0
                                    strCommandCode = "30"
                                    strUserEventCode = itmucom0
                                Case 1
                                    strCommandCode = "31"
                                    strUserEventCode = itmucom1
                                Case 2
                                    strCommandCode = "32"
                                    strUserEventCode = itmucom2
                            End Select
                        End If
                        strObject1ID = grdType.GetRowCellValue(i, "OutputID")
                        strObject1Type = grdType.GetRowCellValue(i, "OutputType")
                        strObject1Name = grdType.GetRowCellValue(i, "OutputName")
                        strLocationArea = grdType.GetRowCellValue(i, "OutputLocationArea")
                        strLocationFloor = grdType.GetRowCellValue(i, "OutputLocationFloor")
                    End If

                    'get device ip & name 
                    strRID = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceID", arrDeviceID)
                    strDeviceIP = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceID", arrDeviceID)
                    strDeviceName = CommonFunctions.getFieldValue("DeviceName", "System_Device", "DeviceID", arrDeviceID)

                    '통신제어모듈에 다이어그램 정보를 업데이트한다.
                    Call CommunicationFunctions.CommunicationModuleControl(strSenderIP, strDeviceIP, "RSTART", strRID, arrDeviceID)

                    ' Rows with an empty relay get neither a command nor an event log entry.
                    If arrDoorRelay <> "" Then
                        'increase maxdeviceid for checking the device's end point
                        intMaxDeviceID = intMaxDeviceID + 1
                        ' For a device-level output, the relay value itself is the command data,
                        ' followed by the four bit fields. For example, relay 3 in mode 1 with ON
                        ' time 50 sends OPC0 with data 3, type 1, ON 50, OFF 0, count 0.
                        If (strExpBoardType = "" And strExpBoardIndex = "") Then
                            'strBitType : 출력정보
                            'strBitONTime : output on time
                            'strBitOFFTime : output off time
                            'strBitOPCount : output count
                            Select Case paOutputProtocolType
                                Case "OUTPUT_CONTROL"
                                    strCommandData = "OPC0"
                                Case "OUTPUT_MODE"
                                    strCommandData = "OPM0"
                                Case Else
                                    strCommandData = "OPC0"
                            End Select

                            'SW Device(1)으로 명령데이타를 전송한다.
                            Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, arrDoorRelay, strBitType, strBitONTime, strBitOFFTime, strBitOPCount, "", "SW")

                            ' Door rows on VC2M or VC8 devices additionally get reader-level OPC1
                            ' commands after the device-level one; other device types stop here.
                            If grdType.Name = "gvDoorStatus" Then
                                '모델이 VC2M,VC8은 문전력 종류로 출력제어/출력모드 명령은 설비1에 전달한다
                                Dim strDeviceValue As Object
                                ' Matches both the row's SystemWorkID and DeviceID; single quotes
                                ' are doubled so the values stay inside the N'...' literals.
                                strDeviceValue = CommonFunctions.getFieldValueWhere("DeviceType", "System_Device", "SystemWorkID = N'" & Replace(CStr(varSWID), "'", "''") & "' AND DeviceID = N'" & Replace(CStr(arrDeviceID), "'", "''") & "'")

                                If strDeviceValue = "VC2M" Or strDeviceValue = "VC8" Then
                                    '방관문 상태는 Output Control or Mode 명령으로 변환되고 한개의 출력애 대한 상태는 On -> No, Off Part No로 전달된다.
                                    'On Command
                                    'Entry, Exit Constraint
                                    strCommandData = "OPC1"
                                    ' Each reader command value is constraint 2, constraint 1,
                                    ' mode, output type, zero-based reader ID, step and constraint
                                    ' 5. For example, reader "3" at step 01 gives "0" & "0" & "0"
                                    ' & "10" & "2" & "01" & "00" = "0001020100".
                                    strOutputConstraint2 = "0" 'no condition
                                    strOutputConstraint1 = "0" 'no condition
                                    strOutputConstraint0MODE = "0" 'no condition
                                    strOutputType = "10" '10(Door), 11(Output pin), 12(Output controller pin)
                                    strOutputConstraint5 = "00" '00 : close
                                    ' Runs once for the entry reader (j = 0) and once for the exit
                                    ' reader (j = 1), skipping an empty one. A door with both
                                    ' readers queues six commands, and any mode other than 0 or 1
                                    ' queues none.
                                    For j = 0 To 1
                                        Select Case j
                                            Case 0
                                                strTmpID = strDoorEntryReader
                                            Case Else
                                                strTmpID = strDoorExitReader
                                        End Select

                                        If strTmpID <> "" Then
                                            ' Reader numbers are stored 1-based and sent 0-based:
                                            ' "3" becomes the Double 2, which is then stored back
                                            ' as the string "2".
                                            strOutputID = CDbl(strTmpID) - 1
                                            Select Case paOutputMode
                                                ' Mode 0 queues steps 01, 02 and 03 with second data
                                                ' 0, 1 and 0. Only step 02 is active, with ON time
                                                ' 65535.
                                                Case 0
                                                    strOutputConstraint50 = "01"
                                                    strSecondData = 0
                                                    strOutputONTime = "0"
                                                    strOutputOFFTime = "0"
                                                    strOutputOPCount = "0"
                                                    strCommandDataValue = strOutputConstraint2 & strOutputConstraint1 & strOutputConstraint0MODE & strOutputType & strOutputID & strOutputConstraint50 & strOutputConstraint5
                                                    'Off Part No로 전달
                                                    Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, strCommandDataValue, strSecondData, strOutputONTime, strOutputOFFTime, strOutputOPCount, "", "SW")
                                                    'Constraint 0 - Value : 2
                                                    strOutputConstraint50 = "02"
                                                    ' Step 02 is the active one in mode 0; its ON time
                                                    ' 65535 is the value the event text treats as having
                                                    ' no duration.
                                                    strSecondData = 1
                                                    strOutputONTime = "65535"
                                                    strOutputOFFTime = "0"
                                                    strOutputOPCount = "0"
                                                    strCommandDataValue = strOutputConstraint2 & strOutputConstraint1 & strOutputConstraint0MODE & strOutputType & strOutputID & strOutputConstraint50 & strOutputConstraint5
                                                    Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, strCommandDataValue, strSecondData, strOutputONTime, strOutputOFFTime, strOutputOPCount, "", "SW")

                                                    strOutputConstraint50 = "03"
                                                    strSecondData = 0 '0:not action, 1 : exit
                                                    strOutputONTime = "0"
                                                    strOutputOFFTime = "0"
                                                    strOutputOPCount = "0"
                                                    strCommandDataValue = strOutputConstraint2 & strOutputConstraint1 & strOutputConstraint0MODE & strOutputType & strOutputID & strOutputConstraint50 & strOutputConstraint5
                                                    Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, strCommandDataValue, strSecondData, strOutputONTime, strOutputOFFTime, strOutputOPCount, "", "SW")

                                                ' Mode 1 makes step 01 active with the caller's ON
                                                ' time and sends steps 02 and 03 inactive with zero
                                                ' times.
                                                Case 1
                                                    strOutputConstraint50 = "01"
                                                    strSecondData = 1
                                                    strOutputONTime = paOutputONTime  'value 1의 ON TIME을 설정
                                                    strOutputOFFTime = "0"
                                                    strOutputOPCount = "0"
                                                    strCommandDataValue = strOutputConstraint2 & strOutputConstraint1 & strOutputConstraint0MODE & strOutputType & strOutputID & strOutputConstraint50 & strOutputConstraint5
                                                    Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, strCommandDataValue, strSecondData, strOutputONTime, strOutputOFFTime, strOutputOPCount, "", "SW")
                                                    'for value 2
                                                    strOutputConstraint50 = "02"
                                                    strSecondData = 0
                                                    strOutputONTime = "0"
                                                    strOutputOFFTime = "0"
                                                    strOutputOPCount = "0"
                                                    strCommandDataValue = strOutputConstraint2 & strOutputConstraint1 & strOutputConstraint0MODE & strOutputType & strOutputID & strOutputConstraint50 & strOutputConstraint5
                                                    Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, strCommandDataValue, strSecondData, strOutputONTime, strOutputOFFTime, strOutputOPCount, "", "SW")

                                                    strOutputConstraint50 = "03"
                                                    strSecondData = 0
                                                    strOutputONTime = "0"
                                                    strOutputOFFTime = "0"
                                                    strOutputOPCount = "0"
                                                    strCommandDataValue = strOutputConstraint2 & strOutputConstraint1 & strOutputConstraint0MODE & strOutputType & strOutputID & strOutputConstraint50 & strOutputConstraint5
                                                    Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, strCommandDataValue, strSecondData, strOutputONTime, strOutputOFFTime, strOutputOPCount, "", "SW")
                                            End Select
                                        End If
                                    Next
                                End If
                            End If

                        Else
                            ' Expansion-board outputs use the board variants OPC1 and OPM1, with
                            ' the target packed into the command value instead of sent as the
                            ' relay alone.
                            Select Case paOutputProtocolType
                                Case "OUTPUT_CONTROL"
                                    strCommandData = "OPC1"
                                Case "OUTPUT_MODE"
                                    strCommandData = "OPM1"
                                Case Else
                                    strCommandData = "OPC1"
                            End Select

                            'Bit Data 2
                            '2 : AUX_OUT
                            strOutputConstraint2 = "1"
                            'Bit Data 1
                            '0 : input pin, 1 : output pin, 2 : relay output pin, 3 : siren pin
                            strOutputConstraint1 = "1"
                            'Add. Data 0 for Bit Data 1 Constraint
                            'Bit Data 0 : Board Index
                            strOutputConstraint0 = strExpBoardIndex
                            'Add. Data 5
                            '0:not action 1:open, 2:close, 3:on&off, 4:off&on, 5:on , 6:off
                            strOutputConstraint5 = "00"
                            'peculiars
                            strOutputConstraint4 = "0"
                            ' The relay is left-padded and cut to its last two characters: 5 gives
                            ' "05", 12 stays "12", and 123 becomes "23".
                            strOutputConstraint3 = Strings.Right("00" & arrDoorRelay, 2)
                            strOutputConstraint21 = "00"

                            ' For example, board index "2" and relay 5 give "1" & "1" & "2" & "00"
                            ' & "0" & "05" & "00" = "1120000500". The board type itself is not
                            ' part of the value.
                            strCommandDataValue = strOutputConstraint2 & strOutputConstraint1 & strOutputConstraint0 & strOutputConstraint5 & strOutputConstraint4 & strOutputConstraint3 & strOutputConstraint21

                            'SW Device(1)으로 명령데이타를 전송한다.
                            Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, strCommandData, strCommandDataValue, strBitType, strBitONTime, strBitOFFTime, strBitOPCount, "", "SW")
                        End If
                        'save to user control event
                        Call CommunicationFunctions.InsertUserControlEvent(varSWID, arrDeviceID, strUserEventCommandCode, strCommandCode, strUserEventCode, "", "", "", "" _
                                                                           , "", arrDeviceID, strDeviceIP, strDeviceName, "", "" _
                                                                           , strDoorID, strDoorName _
                                                                           , "", strObject1ID, "", strObject1Name _
                                                                           , strLocationArea, strLocationFloor, _
                                                                           Common.gLoginID, Common.gLoginName, Common.gLoginName, "", "", "", "", "", "")
                    End If
                    '발생된 모든 디바이스에 대해서 제어명령을 전달할 경우 하나의 그룹으로 묶인다(그룹 === 시스템+디바이스)
                End If
            Next i

            Cursor.Current = Cursors.Default

            ' The window is shown modeless with this form as owner; it receives only the sender IP
            ' and the type DEVICE_CONTROL, not the individual commands.
            If intMaxDeviceID <> 0 And blnShowUploadStatus = True Then
                Dim frmUploadStatus As CommunicationStatus
                frmUploadStatus = New CommunicationStatus
                frmUploadStatus.gSenderIPAddress = strSenderIP
                frmUploadStatus.gCommunicationType = "DEVICE_CONTROL"
                frmUploadStatus.gCommunicationTypeName = lbViewTitle.Text
                frmUploadStatus.Show(Me)
            End If

        Catch ex As Exception
            ' Any exception ends the whole loop. Queue calls already made for earlier rows have
            ' run, and later rows are not processed.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends an arm or disarm command for each selected door row that has an entry reader.
    ''' paProtocolType is used as the command code and paArmDisarmMode as its value.
    ''' </summary>
    Private Sub UploadArmDisarmCommandToDevice(ByVal grdType As DevExpress.XtraGrid.Views.Grid.GridView, _
                                                ByVal paProtocolType As String, ByVal paArmDisarmMode As String)
        Dim strSenderIP As String = ""
        Dim strDeviceIP As String = ""
        Dim strDeviceName As String = ""
        Dim arrDeviceID As Object
        Dim arrExpBoardType As Object
        Dim arrExpBoardIndex As Object
        Dim arrDoorRelay As Object
        Dim strOutputID As Object
        Dim strDoorID, strDoorName As String
        Dim intMaxDeviceID As Integer = 0
        Dim blnCheck As Boolean = False
        Dim strSWID, strFID, strRID, strCommandData, strUserEventCommandCode, strUserEventCode As String
        Dim strProtocolTypeForCommandData As String = ""
        Dim strCommandCode As String = ""
        Dim strLocationArea, strLocationFloor As String
        strDoorID = ""
        strDoorName = ""
        strLocationArea = ""
        strLocationFloor = ""

        Cursor.Current = Cursors.WaitCursor

        'Sender IP Address를 찾는다.
        Dim hostEntries As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName())
        For i = 0 To hostEntries.AddressList.Length - 1
            If hostEntries.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                'IPv4
                strSenderIP = hostEntries.AddressList(i).ToString
                Exit For
            End If
        Next

        Try
            For i As Integer = 0 To grdType.DataRowCount - 1 'expand all master row : grid의 마스터 로우 Empty 문제 방지
                grdType.ExpandMasterRow(i, 0)
                Dim varSWID As Object
                If grdType.IsRowSelected(i) = True Then
                    varSWID = grdType.GetRowCellValue(i, "SystemWorkID")
                    arrDeviceID = grdType.GetRowCellValue(i, "DeviceID")
                    ' Only the entry reader is read; it is both the command target and the test
                    ' for whether the row queues anything.
                    arrDoorRelay = grdType.GetRowCellValue(i, "DoorEntryReader")

                    Dim strDeviceValue As String
                    ' strDeviceValue holds the device's SystemWorkID from System_Device and is
                    ' passed as the group ID to RSTART.
                    strDeviceValue = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceID", arrDeviceID)

                    strDeviceIP = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceID", arrDeviceID)
                    strDeviceName = CommonFunctions.getFieldValue("DeviceName", "System_Device", "DeviceID", arrDeviceID)
                    'user event value set
                    strUserEventCommandCode = "u"
                    ' Mode 0 gives code "02" with itmuc02, and any other mode gives "03" with
                    ' itmuc03. These two variables hold the reverse of the output routine's, but
                    ' they are passed in reverse order below, so the event still receives code
                    ' first and text second.
                    strUserEventCode = IIf(paArmDisarmMode = 0, "02", "03")
                    strCommandCode = IIf(paArmDisarmMode = 0, itmuc02, itmuc03)
                    strDoorID = grdType.GetRowCellValue(i, "DoorID")
                    strDoorName = grdType.GetRowCellValue(i, "DoorName")
                    strLocationArea = grdType.GetRowCellValue(i, "DoorLocationArea")
                    strLocationFloor = grdType.GetRowCellValue(i, "DoorLocationFloor")

                    '통신제어모듈에 다이어그램 정보를 업데이트한다.
                    Call CommunicationFunctions.CommunicationModuleControl(strSenderIP, strDeviceIP, "RSTART", strDeviceValue, arrDeviceID)

                    If arrDoorRelay <> "" Then
                        'increase maxdeviceid for checking the device's end point
                        intMaxDeviceID = intMaxDeviceID + 1
                        'send command to device using ArmDisarmDevice protocol SW - ALD2 : class 2 arm, ALD3 : Class 3 Disarm
                        Call CommunicationFunctions.InsertUploadDataToDevice(varSWID, arrDeviceID, strSenderIP, strDeviceIP, paProtocolType, arrDoorRelay, "1", paArmDisarmMode, "", "", "", "SW")
                        'save to user control event
                        Call CommunicationFunctions.InsertUserControlEvent(varSWID, arrDeviceID, strUserEventCommandCode, strUserEventCode, strCommandCode, "", "", "", "" _
                                                                               , "", arrDeviceID, strDeviceIP, strDeviceName, "", "" _
                                                                               , strDoorID, strDoorName _
                                                                               , "", "", "", "", strLocationArea, strLocationFloor, _
                                                                               Common.gLoginID, Common.gLoginName, Common.gLoginName, "", "", "", "", "", "")
                    End If
                    ' Set for every selected row, even one without a reader, so the check below
                    ' effectively depends only on whether a command was queued.
                    blnCheck = True
                    '발생된 모든 디바이스에 대해서 제어명령을 전달할 경우 하나의 그룹으로 묶인다(그룹 === 시스템+디바이스)
                End If
            Next i

            Cursor.Current = Cursors.Default

            If intMaxDeviceID <> 0 And blnCheck = True Then
                Dim frmUploadStatus As CommunicationStatus
                frmUploadStatus = New CommunicationStatus
                frmUploadStatus.gSenderIPAddress = strSenderIP
                frmUploadStatus.gCommunicationType = "ARM_DISARM_CONTROL"
                frmUploadStatus.gCommunicationTypeName = lbViewTitle.Text
                frmUploadStatus.Show(Me)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends CTR6 to every device that has a row in Comm_Device_Status, with no grid selection, no
    ''' event log entry and no status window.
    ''' </summary>
    Private Sub ReleaseFireAlarm()
        Dim dtrReader As OleDbDataReader
        Dim strSenderIP As String = ""
        Dim varSQL As String

        Dim strDeviceIP As String = ""
        Dim arrDeviceID As String

        Cursor.Current = Cursors.WaitCursor

        'Sender IP Address를 찾는다.
        Dim hostEntries As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName())
        For i = 0 To hostEntries.AddressList.Length - 1
            If hostEntries.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                'IPv4
                strSenderIP = hostEntries.AddressList(i).ToString
                Exit For
            End If
        Next
        'get the device ip & device id belong to sender & receiver alarm manager's ip address & device id
        varSQL = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"
        ' A Nothing reader skips the loop entirely, and no command is sent.
        dtrReader = DatabaseHelper.cmdExcuteReader(varSQL)
        If Not dtrReader Is Nothing Then
            Dim strSWID As String
            Try
            While dtrReader.Read()
                strSWID = dtrReader("SystemWorkID")
                arrDeviceID = dtrReader("DeviceID")
                'get receiver ip & device id belong to sender & reciver alarm manager's ip address & device id
                strDeviceIP = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceID", arrDeviceID)

                '통신제어모듈에 다이어그램 정보를 업데이트한다.
                Call CommunicationFunctions.CommunicationModuleControl(strSenderIP, strDeviceIP, "RSTART", strSWID, arrDeviceID)
                'CTR6 : disable alarm on, off, syncon, syncoff, readstatus command 
                If strSWID <> "" And arrDeviceID <> "" Then
                    ' Every parameter slot is empty; CTR6 goes out as a bare command for the row's
                    ' SystemWorkID and DeviceID.
                    Call CommunicationFunctions.InsertUploadDataToDevice(strSWID, arrDeviceID, strSenderIP, strDeviceIP, "CTR6", "", "", "", "", "", "", "SW")
                End If
            End While
            Finally
            ' Finally closes the reader even when a lookup or queue call throws; with no Catch
            ' here, the exception still propagates to the caller.
            dtrReader.Close()
            End Try
        End If
        dtrReader = Nothing
    End Sub


    ''' <summary>
    ''' Queues an input-mode command for each selected input row. Device-level inputs send IPM0 with
    ''' the status type and input ID in separate slots, while expansion-board inputs send IPM1 with
    ''' everything packed into one code.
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
            ' Rows are expanded without a relation index, unlike the output routines; every row is
            ' expanded whether or not it is selected.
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
                    ' An empty ExpBoardType means an input on the device itself ("0"), and
                    ' anything else an expansion-board input ("1"). This digit also leads the IPM1
                    ' code.
                    vSelectedDeviceType = IIf(vSelectedBoardType = "", "0", "1")

                    vSelectedInputStatusType = grdType.GetRowCellValue(i, "InputStatusType")
                    ' Level use is always sent as "0" inside the packed code.
                    vInputLevelUse = "0"

                    vSelectedlInputID = grdType.GetRowCellValue(i, "InputID")
                    vSelectedDoorStatusType = "u"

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

                    ' Only rows with an InputID queue a command and count toward opening the
                    ' status window.
                    If vSelectedlInputID <> "" Then
                        vEventCount = vEventCount + 1

                        ' For a device-level input, the raw InputStatusType, InputID and mode are
                        ' passed in consecutive slots.
                        If vSelectedDeviceType = "0" Then
                            vCommand = "IPM0"

                            ' ***************************************
                            ' MCT Unit INFO
                            ' ***************************************
                            InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, vCommand, _
                                                    vSelectedInputStatusType, vSelectedlInputID, paInputMode, "", "", "", "SW")
                        Else
                            vCommand = "IPM1"
                            ' Board inputs recode the status type: "10" becomes "0", "20" becomes
                            ' "1", and anything else becomes "10".
                            Select Case vSelectedInputStatusType
                                Case "10"
                                    vSelectedInputStatusType = "0"
                                Case "20"
                                    vSelectedInputStatusType = "1"
                                Case Else
                                    vSelectedInputStatusType = "10"
                            End Select

                            ' For example, board type "2", index "1", status "10" and input 7 give
                            ' "1" & "2" & "1" & "00" & "0" & "07" & "00" = "1210000700". Two-digit
                            ' fields keep only their last two characters.
                            vCode = vSelectedDeviceType & vSelectedBoardType & vSelectedBoardIndex & Strings.Right("00" & vSelectedInputStatusType, 2) & _
                                    vInputLevelUse & Strings.Right("00" & vSelectedlInputID, 2) & "00"

                            InsertUploadDataToDevice(vSelectedSystemWorkID, vSelectedDeviceID, vCurHostIPAddress, vSelectedDeviceIP, vCommand, _
                                vCode, paInputMode, "", "", "", "", "SW")
                        End If
                    End If
                End If
            Next

            Cursor.Current = Cursors.Default

            ' Uses the same DEVICE_CONTROL status type and sender IP as the output routine.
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
