' Fills the area and floor pick-lists that the expansion board, door, input and output tabs share,
' and resets each device tab's editors to its defaults. It also validates, saves and deletes the
' controller record in System_Device. Saving builds SQL text from the controller tab's fields and
' then inserts, updates, or deletes and reinserts when the door control type changes. It then
' writes default child data, reloads the device list and resets communication. Form fields carry
' state between calls: m_bDeviceNew, m_DeviceID and m_DeviceName. LoadBasicInfo must run before
' InitBasicInfo and the tab resets that select index 0.
Imports System.Data.OleDb

Imports DevExpress.Utils

Imports CyteTecon.Common
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.clsEnum
Imports CyteTecon.DeviceInformationManagementFunctions
Imports CyteTecon.modLicense
Imports CyteTecon.CommunicationFunctions

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

#Region "기초 정보 리스트 불러오기 "
    ''' <summary>
    ''' Gives all four area combos the same list, and likewise all four floor combos. Each list
    ''' starts with itm1003 at index 0, followed by the names in sorted order. If the query returns
    ''' no reader, each list holds only itm1003.
    ''' </summary>
    Private Sub LoadBasicInfo()
        Dim oleDbReader As OleDbDataReader
        Dim strSQL As String = ""

        ' The wait cursor covers both queries and is restored at the end. An exception in between
        ' skips that restore.
        Cursor.Current = Cursors.WaitCursor

        ' Area information 
        cbeEpArea.Properties.Items.Clear()
        cbeDrArea.Properties.Items.Clear()
        cbeInArea.Properties.Items.Clear()
        cbeOuArea.Properties.Items.Clear()

        ' The itm1003 entry is added before the database rows so that it always sits at index 0,
        ' which the SelectedIndex = 0 lines below and the Init* resets rely on.
        cbeEpArea.Properties.Items.Add(itm1003)
        cbeDrArea.Properties.Items.Add(itm1003)
        cbeInArea.Properties.Items.Add(itm1003)
        cbeOuArea.Properties.Items.Add(itm1003)

        strSQL = "SELECT AreaName FROM Data_Area ORDER BY AreaName"
        ' A Nothing reader skips the fill loop, so a failed query leaves only the itm1003 entry
        ' rather than raising an error here.
        oleDbReader = cmdExcuteReader(strSQL)
        If Not oleDbReader Is Nothing Then
            While oleDbReader.Read()
                cbeEpArea.Properties.Items.Add(oleDbReader(0).ToString())
                cbeDrArea.Properties.Items.Add(oleDbReader(0).ToString())
                cbeInArea.Properties.Items.Add(oleDbReader(0).ToString())
                cbeOuArea.Properties.Items.Add(oleDbReader(0).ToString())
            End While
            ' Closing the reader before the floor query reuses the variable keeps only one reader
            ' open at a time.
            oleDbReader.Close()
        End If

        ' Default Area = No
        cbeEpArea.SelectedIndex = 0
        cbeDrArea.SelectedIndex = 0
        cbeInArea.SelectedIndex = 0
        cbeOuArea.SelectedIndex = 0


        ' Floor information
        cbeEpFloor.Properties.Items.Clear()
        cbeDrFloor.Properties.Items.Clear()
        cbeInFloor.Properties.Items.Clear()
        cbeOuFloor.Properties.Items.Clear()

        cbeEpFloor.Properties.Items.Add(itm1003)
        cbeDrFloor.Properties.Items.Add(itm1003)
        cbeInFloor.Properties.Items.Add(itm1003)
        cbeOuFloor.Properties.Items.Add(itm1003)

        ' Same fill pattern as the area block, run against Data_AreaFloor. Floors are sorted by
        ' the Floor column as it is stored.
        strSQL = "SELECT Floor FROM Data_AreaFloor ORDER BY Floor"
        oleDbReader = cmdExcuteReader(strSQL)
        If Not oleDbReader Is Nothing Then
            While oleDbReader.Read()
                cbeEpFloor.Properties.Items.Add(oleDbReader(0).ToString())
                cbeDrFloor.Properties.Items.Add(oleDbReader(0).ToString())
                cbeInFloor.Properties.Items.Add(oleDbReader(0).ToString())
                cbeOuFloor.Properties.Items.Add(oleDbReader(0).ToString())
            End While
            oleDbReader.Close()
        End If

        ' Default Floor = No
        cbeEpFloor.SelectedIndex = 0
        cbeDrFloor.SelectedIndex = 0
        cbeInFloor.SelectedIndex = 0
        cbeOuFloor.SelectedIndex = 0

        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "시스템 옵션 설정 리스트 불러오기 --> SystemOption.vb"
    ''' <summary>
    ''' Sets both date and time editors to the current moment, so each load starts from now.
    ''' </summary>
    Private Sub LoadFunctionItemList()
        deFuDate.DateTime = Date.Now
        deFuTime.Time = Date.Now
    End Sub
#End Region

#Region "Device 정보 리스트 불러오기 "
    ''' <summary>
    ''' Clears the controller tab's editors. Board type, version, MAC address and the expansion
    ''' board checklist are left as they were.
    ''' </summary>
    Private Sub InitControllerTabItemList()
        teCoBoardName.Text = "" 'Board Name
        teCoIP.Text = "" 'IP
        teCoSubnet.Text = "" 'Subnet
        teCoGateway.Text = "" 'Gateway
        teCoPort.Text = "" 'Port
        teCoWebPort.Text = ""
        teCoPassword.Text = "" 'Password
        ' Index 0 of the door control type list is also what SaveDeviceData stores as "0" for
        ' every board type.
        cbeCoDoorControlType.SelectedIndex = 0 'Control Type
        cbeCoEventOverwrite.SelectedIndex = 0 'Event Overwrite
        teCoMemo.Text = "" 'Memo

    End Sub

    ''' <summary>
    ''' Resets the expansion board tab. Area and floor are blanked through Text instead of being set
    ''' to index 0, unlike the door and output tabs.
    ''' </summary>
    Private Sub InitExpBoardTabItemList()
        cbeEpController.SelectedIndex = 0
        cbeEpBoardType.SelectedIndex = 0
        cbeEpBoardIndex.SelectedIndex = 0
        teEpBoardName.Text = ""
        cbeEpBoardAddress.SelectedIndex = 0
        cbeEpBoardBaudRate.SelectedIndex = 0
        cbeEpArea.Text = ""
        cbeEpFloor.Text = ""
        teEpMemo.Text = ""
    End Sub

    ''' <summary>
    ''' The door starts enabled, and every combo falls back to its first entry. Area and floor index
    ''' 0 is the itm1003 entry from LoadBasicInfo.
    ''' </summary>
    Private Sub InitDoorTabItemList()
        teDoorName.Text = ""
        ceDrDoorEnable.Checked = True '도어 enable
        cbeDrArea.SelectedIndex = 0 '구역 
        cbeDrFloor.SelectedIndex = 0 '층 
        cbeDrEntryReader.SelectedIndex = 0 '입실 리더 
        cbeDrExitReader.SelectedIndex = 0 '퇴실  리더 
        cbeDrExit.SelectedIndex = 0 '출구 장치 
        cbeDrContact.SelectedIndex = 0 '도어 감지기 
        cbeDrLock.SelectedIndex = 0 '도어 잠금 장치 
        teDrMemo.Text = "" '메모
    End Sub

    ''' <summary>
    ''' The reader itself starts enabled, but the seven optional features (APB mode, timed APB
    ''' delay, duress, supervisor, credit, tryout count, arm delay) start unchecked, with their
    ''' value boxes blank.
    ''' </summary>
    Private Sub InitReaderTabItemList()
        ceRdReaderEnable.Checked = True '리더 Enable
        cbeRdInOut.SelectedIndex = 0 '입퇴실 구분
        cbeRdAccessLevel.SelectedIndex = 0 '출입 권한 레벨
        cbeRdOPModeLevel.SelectedIndex = 0 'OP 모드 레벨
        cbeRdAPBLevel.SelectedIndex = 0 'APB level
        cbeRdAPBModeLevel.SelectedIndex = 0 'APB mode level
        cbeRdArmDisarmLevel.SelectedIndex = 0 'Arm Disarm Level
        cbeRdVisitorLevel.SelectedIndex = 0 '방문자 레벨
        cbeRdPINLevel.SelectedIndex = 0 'PIN level
        cbeRdOPMode.SelectedIndex = 0 'OP 모드
        cbeRdOPModeTimeschedule.SelectedIndex = 0 ' OP Mode Timeschedule
        cbeRdTimeschedule.SelectedIndex = 0 '타임스케줄
        cbeRdWiegandType.SelectedIndex = 0 '위건드 포맷
        cbeRdAPBMode.SelectedIndex = 0 'APB Mode
        cbeRdTimedAPBDelayTime.SelectedIndex = 0 'Timed APBDelay Time
        cbeRdTryoutResetTime.SelectedIndex = 0 'Tryout Reset Time
        cbeRdArmDelayTime.SelectedIndex = 0 'Arm Delay Time

        ' These value boxes are plain text with no default value, so they stay empty until the
        ' matching enable box is used.
        teRdDuressMode.Text = "" 'Duress mode 사용 
        teRdSupervisorData.Text = "" 'Supervisor Data
        teRdCredit.Text = "" 'Credit 
        teRdTryoutCount.Text = "" 'Tryout Count

        ceRdAPBModeEnable.Checked = False 'APB Mode enable
        ceRdTimedAPBDelayTimeEnable.Checked = False 'Timed APBDelay enable
        ceRdDuressModeEnable.Checked = False 'Duress mode enable
        ceRdSupervisorDataEnable.Checked = False 'Supervisor enable
        ceRdCreditEnable.Checked = False ' Card Credit enable
        ceRdTryoutCountEnable.Checked = False ' Tryout Count enable
        ceRdArmDelayTimeEnable.Checked = False 'Arm Delay Time sec enable


    End Sub

    ''' <summary>
    ''' Area and floor for the input tab are not touched here; InitBasicInfo resets cbeInArea and
    ''' cbeInFloor.
    ''' </summary>
    Private Sub InitInputDeviceTabItemList()
        teInputName.Text = "" '입력 장치 이름

        ceInInputEnable.Checked = True 'Input Device Enable
        cbeInType.SelectedIndex = 0 'Device Type
        cbeInPointType.SelectedIndex = 0 'Point Type
        cbeInTimeschedule.SelectedIndex = 0 '타임스케줄
        cbeInDoorContactAlarmEnable.SelectedIndex = 0 '도어 Contact 알람 사용
        cbeInDoorContactDoorLock.SelectedIndex = 0 '도어 Contact 알람시 도어 잠금
        ceInDoorOpenAlarmEnable.Checked = True '도어 열림 알람 사용
        ' The two delay combos default to positions 60 and 2, not 0. Their lists must therefore
        ' hold at least 61 and 3 entries before this runs.
        cbeInDoorOpenAlarmDelayTime.SelectedIndex = 60 '도어 열림 알람 지연 시간
        ceInDoorForcedOpenAlarmEnable.Checked = True '불법 강제 개문 알람 사용
        cbeInDoorForcedOpenAlarmDelayTime.SelectedIndex = 2 '불법 강제 개문 알람 지연 시간
        cbeInputOPType.SelectedIndex = 0 'OP Type
    End Sub

    ''' <summary>
    ''' The output starts enabled, with type, area, floor, timeschedule and its option on their
    ''' first entries.
    ''' </summary>
    Private Sub InitOutputDeviceTabItemList()
        teOutputName.Text = "" '출력 장치 이름

        ceOuOutputEnable.Checked = True 'Output Device Enable
        cbeOuType.SelectedIndex = 0 'Device Type
        cbeOuArea.SelectedIndex = 0 '구역
        cbeOuFloor.SelectedIndex = 0 '층
        cbeOuTimeschedule.SelectedIndex = 0 '타임스케줄
        cbeOuTimescheduleOption.SelectedIndex = 0 '타임스케줄 옵션
        teOuMemo.Text = "" '메모
    End Sub

    ''' <summary>
    ''' Returns all eight area and floor combos to the itm1003 entry. This only works after
    ''' LoadBasicInfo has filled the lists.
    ''' </summary>
    Private Sub InitBasicInfo()
        ' Area information 
        cbeEpArea.SelectedIndex = 0
        cbeDrArea.SelectedIndex = 0
        cbeInArea.SelectedIndex = 0
        cbeOuArea.SelectedIndex = 0

        ' Floor information
        cbeEpFloor.SelectedIndex = 0
        cbeDrFloor.SelectedIndex = 0
        cbeInFloor.SelectedIndex = 0
        cbeOuFloor.SelectedIndex = 0
    End Sub

#End Region

#Region "Device 정보 저장"
    ''' <summary>
    ''' Writes the controller tab to System_Device. The steps run in a fixed order: license gate,
    ''' field validation, value collection, name duplicate check, then the SQL write inside a wait
    ''' dialog. After the write come the default child data, the list reload, clearing the
    ''' new-device flag and resetting communication. Any early exit leaves the database untouched.
    ''' </summary>
    Private Sub SaveDeviceData()
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strDeviceEnable As String
        Dim strDeviceName As String
        Dim strDeviceIP As String
        Dim strDeviceSubnet As String
        Dim strDeviceGateway As String
        Dim strDevicePort As String
        Dim strDeviceWebPort As String
        Dim strDeviceType As String
        Dim strDevicePassword As String
        Dim strDeviceMAC As String
        Dim strDeviceVersion As String
        Dim strDeviceDoorControlType As String
        Dim strDeviceEventOverWrite As String
        Dim strExpansionBoardUse As String
        Dim strDeviceMemo As String

        Dim strSql As String = ""

        '라이센스 제한 사항 체크 
        If gSWMain_Free = True Then
            If CheckDoorLimitation() Then
                MsgBox(msg0082, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Sub
            End If
        End If

        '유효성검사
        If ValidCheckDevice() = False Then
            Exit Sub
        End If


        ' Every query and helper call in this method uses SystemWorkID "1".
        strSystemWorkID = "1"
        ' Text fields are trimmed here, but ValidCheckDevice checked the untrimmed text.
        strDeviceType = Trim(cbeCoBoardType.Text)
        strDeviceName = Trim(teCoBoardName.Text)
        strDeviceVersion = Trim(teCoVersion.Text)
        strDeviceIP = Trim(teCoIP.Text)
        strDeviceSubnet = Trim(teCoSubnet.Text)
        strDeviceGateway = Trim(teCoGateway.Text)
        strDeviceMAC = Trim(teCoMACAddress.Text)
        strDevicePort = Trim(teCoPort.Text)
        strDeviceWebPort = Trim(teCoWebPort.Text)
        strDevicePassword = Trim(teCoPassword.Text)

        ' Builds a four-character flag string, one character per checklist item in order. For
        ' example, with items 0 and 2 checked the result is "1010". The list must have at least
        ' four items or the indexer throws.
        strExpansionBoardUse = IIf(clbCoExpBoard.Items(0).CheckState = CheckState.Checked, "1", "0")
        strExpansionBoardUse = strExpansionBoardUse & IIf(clbCoExpBoard.Items(1).CheckState = CheckState.Checked, "1", "0")
        strExpansionBoardUse = strExpansionBoardUse & IIf(clbCoExpBoard.Items(2).CheckState = CheckState.Checked, "1", "0")
        strExpansionBoardUse = strExpansionBoardUse & IIf(clbCoExpBoard.Items(3).CheckState = CheckState.Checked, "1", "0")

        ' For VC4 boards the middle two door control types are swapped before storage. Index 0
        ' stores "0", index 1 stores "2" and index 2 stores "1". Every other board type stores the
        ' index itself, so index 1 stores "1". A VC4 index outside 0–2 leaves the value unset.
        Select Case strDeviceType
            Case "VC4"
                Select Case cbeCoDoorControlType.SelectedIndex
                    Case "0"
                        strDeviceDoorControlType = "0"
                    Case "1"
                        strDeviceDoorControlType = "2"
                    Case "2"
                        strDeviceDoorControlType = "1"
                End Select
            Case Else
                strDeviceDoorControlType = cbeCoDoorControlType.SelectedIndex
        End Select

        ' The event overwrite setting is stored as the selected position converted to text, so the
        ' first entry saves as "0".
        strDeviceEventOverWrite = cbeCoEventOverwrite.SelectedIndex ' Event Overwrite
        strDeviceMemo = Trim(teCoMemo.Text)

        '이름 중복 검사
        If m_bDeviceNew = True Then
            If CheckDeviceNameDuplicate(strDeviceName) = True Then
                MsgBox(msg0003, vbExclamation, "VantagePoint")
                Exit Sub
            End If
        ElseIf m_DeviceName <> strDeviceName AndAlso CheckDeviceNameDuplicate(strDeviceName) Then
            MsgBox(msg0003, vbExclamation, "VantagePoint")
            Exit Sub
        End If

        Using waitForm As New WaitDialogForm(msg0201, msg0202, New Size(1200, 80))
            '------------------------------------------------------------------------------       
            '디바이스 추가
            If m_bDeviceNew = True Then
                ' The new ID is the current maximum plus one, padded to three digits. For example,
                ' a max of "007" gives "008", and "999" gives "1000" because the format only sets
                ' a minimum width.
                Dim strMaxID As String = CheckDeviceMaxID()
                m_DeviceID = Format(CDbl(strMaxID) + 1, "000")

                strSql = "INSERT INTO System_Device"
                ' Every value is written as an N'' string literal. Free text has single quotes
                ' doubled, so a name like A'B becomes A''B inside the literal.
                strSql = strSql + " (SystemWorkID, DeviceID, DeviceEnable, DeviceName, DeviceIP, DeviceSubnet, DeviceGateway, DevicePort, DeviceWebPort, DeviceType, DevicePassword, DeviceMAC, DeviceVersion,  DeviceLocalID, DeviceGlobalID, DeviceDoorControlType, DeviceEventOverwrite, ExpansionBoardUse, DeviceMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSql = strSql + " VALUES("
                strSql = strSql + "N'" & strSystemWorkID & "',"
                strSql = strSql + "N'" & m_DeviceID & "',"
                ' New devices are always stored as enabled.
                strSql = strSql + "N'" & 1 & "',"
                strSql = strSql + "N'" & Replace(strDeviceName, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDeviceIP, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDeviceSubnet, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDeviceGateway, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDevicePort, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDeviceWebPort, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDeviceType, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDevicePassword, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDeviceMAC, "'", "''") & "',"
                strSql = strSql + "N'" & Replace(strDeviceVersion, "'", "''") & "',"
                ' DeviceLocalID keeps the padded text, while DeviceGlobalID stores its integer
                ' form. For example, "008" is stored as "8".
                strSql = strSql + "N'" & m_DeviceID & "',"
                strSql = strSql + "N'" & CInt(m_DeviceID) & "',"
                strSql = strSql + "N'" & strDeviceDoorControlType & "',"
                strSql = strSql + "N'" & strDeviceEventOverWrite & "',"
                strSql = strSql + "N'" & strExpansionBoardUse & "',"
                strSql = strSql + "N'" & Replace(strDeviceMemo, "'", "''") & "',"
                strSql = strSql + "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                strSql = strSql + "N'" & gLoginID & "',"
                strSql = strSql + "N'" & "127.0.0.1" & "')"

            Else
                '이전 디바이스 타입, 컨트롤 타입
                Dim strTempDeviceType As String = strDeviceDoorControlType
                strSql = "SELECT DeviceDoorControlType FROM System_Device"
                strSql = strSql + " WHERE SystemWorkID = N'" & strSystemWorkID & "'"
                strSql = strSql + " AND DeviceID = N'" & m_DeviceID & "'"
                Dim oleDbReader As OleDbDataReader = cmdExcuteReader(strSql)
                If oleDbReader IsNot Nothing Then
                    ' If several rows match, the last value read wins.
                    Do While oleDbReader.Read
                        strTempDeviceType = oleDbReader("DeviceDoorControlType").ToString()
                    Loop
                    oleDbReader.Close()
                End If

                '디바이스 반복 설정 변경
                If strTempDeviceType <> strDeviceDoorControlType Then
                    Dim ans As MsgBoxResult
                    'Device Control Type is changed. Do you want to proceed?
                    ans = MsgBox(msg1901, vbQuestion + vbYesNo, "VantagePoint")
                    If ans = vbNo Then Exit Sub

                    Call DeleteReaderDoorInputOutputData(strSystemWorkID, m_DeviceID, CInt(m_DeviceID))
                    ' Setting the flag here makes the code after the write treat this device as
                    ' new. It inserts the default reader, door, input and output data and passes
                    ' True to InsertExpansionBoardDefaultData.
                    m_bDeviceNew = True
                    strSql = "INSERT INTO System_Device"
                    strSql = strSql + " (SystemWorkID, DeviceID, DeviceEnable, DeviceName, DeviceIP, DeviceSubnet, DeviceGateway, DevicePort, DeviceWebPort, DeviceType, DevicePassword, DeviceMAC, DeviceVersion,  DeviceLocalID, DeviceGlobalID, DeviceDoorControlType, DeviceEventOverwrite, ExpansionBoardUse, DeviceMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                    strSql = strSql + " VALUES("
                    strSql = strSql + "N'" & strSystemWorkID & "',"
                    strSql = strSql + "N'" & m_DeviceID & "',"
                    strSql = strSql + "N'" & 1 & "',"
                    strSql = strSql + "N'" & Replace(strDeviceName, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDeviceIP, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDeviceSubnet, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDeviceGateway, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDevicePort, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDeviceWebPort, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDeviceType, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDevicePassword, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDeviceMAC, "'", "''") & "',"
                    strSql = strSql + "N'" & Replace(strDeviceVersion, "'", "''") & "',"
                    strSql = strSql + "N'" & m_DeviceID & "',"
                    strSql = strSql + "N'" & CInt(m_DeviceID) & "',"
                    strSql = strSql + "N'" & strDeviceDoorControlType & "',"
                    strSql = strSql + "N'" & strDeviceEventOverWrite & "',"
                    strSql = strSql + "N'" & strExpansionBoardUse & "',"
                    strSql = strSql + "N'" & Replace(strDeviceMemo, "'", "''") & "',"
                    strSql = strSql + "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                    strSql = strSql + "N'" & gLoginID & "',"
                    strSql = strSql + "N'" & "127.0.0.1" & "')"

                Else
                    '디바이스 변경
                    strSql = "UPDATE System_Device"
                    strSql = strSql + " SET SystemWorkID = N'" & strSystemWorkID & "',"
                    strSql = strSql + " DeviceID = N'" & m_DeviceID & "',"
                    strSql = strSql + " DeviceEnable = N'" & 1 & "',"
                    strSql = strSql + " DeviceName = N'" & Replace(strDeviceName, "'", "''") & "',"
                    strSql = strSql + " DeviceIP = N'" & Replace(strDeviceIP, "'", "''") & "',"
                    strSql = strSql + " DeviceSubnet = N'" & Replace(strDeviceSubnet, "'", "''") & "',"
                    strSql = strSql + " DeviceGateway = N'" & Replace(strDeviceGateway, "'", "''") & "',"
                    strSql = strSql + " DevicePort = N'" & Replace(strDevicePort, "'", "''") & "',"
                    strSql = strSql + " DeviceWebPort = N'" & Replace(strDeviceWebPort, "'", "''") & "',"
                    strSql = strSql + " DeviceType = N'" & Replace(strDeviceType, "'", "''") & "',"
                    strSql = strSql + " DevicePassword = N'" & Replace(strDevicePassword, "'", "''") & "',"
                    strSql = strSql + " DeviceMAC = N'" & Replace(strDeviceMAC, "'", "''") & "',"
                    strSql = strSql + " DeviceVersion = N'" & Replace(strDeviceVersion, "'", "''") & "',"
                    strSql = strSql + " DeviceLocalID =  N'" & m_DeviceID & "',"
                    strSql = strSql + " DeviceGlobalID =  N'" & CInt(m_DeviceID) & "',"
                    strSql = strSql + " DeviceDoorControlType = N'" & strDeviceDoorControlType & "',"
                    strSql = strSql + " DeviceEventOverWrite = N'" & strDeviceEventOverWrite & "',"
                    strSql = strSql + " ExpansionBoardUse = N'" & strExpansionBoardUse & "',"
                    strSql = strSql + " DeviceMemo = N'" & Replace(strDeviceMemo, "'", "''") & "',"
                    strSql = strSql + " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                    strSql = strSql + " LastUpdateLoginID = N'" & gLoginID & "',"
                    strSql = strSql + " LastUpdateIP = N'" & "192.0.0.1" & "'"
                    strSql = strSql + " WHERE SystemWorkID = N'" & strSystemWorkID & "'"
                    strSql = strSql + " AND DeviceID = N'" & m_DeviceID & "'"
                End If
            End If

            ' One statement runs for all three paths: a new device, a control type change, or a
            ' plain edit.
            cmdExcuteNonQuery(strSql)
            '----------------------------------------------------------------------------------------------
            If m_bDeviceNew = True Then
                '----------------------------------------------------------------------------------------------
                'Reader Door Input Output - Default Data
                Call InsertReaderDoorInputOutputDefaultData("1", m_DeviceID, strDeviceType, strDeviceName, CInt(m_DeviceID), strDeviceDoorControlType)
                '----------------------------------------------------------------------------------------------
            End If

            'Expansion Board default Data
            Call InsertExpansionBoardDefaultData("1", m_DeviceID, strDeviceType, strDeviceName, strExpansionBoardUse, m_bDeviceNew)

            ' The saved name becomes the baseline for the next rename duplicate check.
            m_DeviceName = strDeviceName '디바이스 제어에 쓰일 디바이스 이름
            ' Wrapping the reload in BeginUpdate and EndUpdate batches the layout changes it
            ' causes.
            LayoutControlGroup.BeginUpdate()
            LoadDeviceList()
            LayoutControlGroup.EndUpdate()

            ' Cleared only after the write and reload, so a second save of the same record takes
            ' the edit path.
            m_bDeviceNew = False

            Call ResetCommunication()
        End Using

        ' The success message appears only after the wait dialog closes.
        MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
    End Sub
#End Region

#Region "Device 정보 유효성검사"
    ''' <summary>
    ''' Checks the controller fields in a fixed order and stops at the first failure. It focuses
    ''' that editor and marks it with its message. Clearing ErrorProvider first removes marks left
    ''' by an earlier call.
    ''' </summary>
    Private Function ValidCheckDevice() As Boolean
        ErrorProvider.Clear()

        '선택한 디바이스 타입
        If cbeCoBoardType.Text = "" Then
            ValidCheckDevice = False
            cbeCoBoardType.Focus()
            ErrorProvider.SetError(cbeCoBoardType, msg0008)

            '보드 네임 입력
        ElseIf teCoBoardName.Text = "" Then
            ValidCheckDevice = False
            teCoBoardName.Focus()
            ErrorProvider.SetError(teCoBoardName, msg0007)

            '보드 IP 입력
        ElseIf teCoIP.Text = "" Then
            ValidCheckDevice = False
            teCoIP.Focus()
            ErrorProvider.SetError(teCoIP, msg0009)

            'Subnet 입력
        ElseIf teCoSubnet.Text = "" Then
            ValidCheckDevice = False
            teCoSubnet.Focus()
            ErrorProvider.SetError(teCoSubnet, msg0010)

            'Gateway 입력
        ElseIf teCoGateway.Text = "" Then
            ValidCheckDevice = False
            teCoGateway.Focus()
            ErrorProvider.SetError(teCoGateway, msg0011)

            'MAC주소 입력
        ElseIf teCoMACAddress.Text = "" Then
            ValidCheckDevice = False
            teCoMACAddress.Focus()
            ErrorProvider.SetError(teCoMACAddress, msg0050)

            '포트 입력
        ElseIf teCoPort.Text = "" Then
            ValidCheckDevice = False
            teCoPort.Focus()
            ErrorProvider.SetError(teCoPort, msg0012)

            '웹포트 입력
        ElseIf teCoWebPort.Text = "" Then
            ValidCheckDevice = False
            teCoWebPort.Focus()
            ErrorProvider.SetError(teCoWebPort, msg0013)

            'Password
        ElseIf teCoPassword.Text = "" Then
            ValidCheckDevice = False
            teCoPassword.Focus()
            ErrorProvider.SetError(teCoPassword, msg0014)

            'Password length
        ElseIf teCoPassword.Text.Length <> 8 Then
            ValidCheckDevice = False
            teCoPassword.Focus()
            ErrorProvider.SetError(teCoPassword, msg0049)

            'Board Name Length
        ElseIf teCoBoardName.Text.Length > 50 Then
            ValidCheckDevice = False
            teCoBoardName.Focus()
            ErrorProvider.SetError(teCoBoardName, msg0018)

        Else
            ValidCheckDevice = True
        End If


    End Function
#End Region

#Region "Device 정보 삭제"
    ''' <summary>
    ''' Removes the selected device after confirmation, then clears and disables the editors and
    ''' reloads the device list. The same validation as saving must pass first, so a device with an
    ''' empty or invalid field cannot be deleted from this form.
    ''' </summary>
    Private Sub DeleteDeviceData()
        Dim ans As MsgBoxResult
        Dim strSystemWorkID As String
        Dim strDeviceID As String

        'SystemWorkID 설정
        strSystemWorkID = "1"
        strDeviceID = ""

        '유효성검사
        If ValidCheckDevice() = False Then
            Exit Sub
        End If

        'Ask Delete
        ans = MsgBox(msg0005, vbQuestion + vbYesNo, "VantagePoint")
        If ans = vbNo Then Exit Sub

        ' Deletion goes through the same helper that SaveDeviceData uses when the door control
        ' type changes, keyed by m_DeviceID and its integer form.
        Using waitForm As New WaitDialogForm(msg0905, msg0202, New Size(1200, 80))
            Call DeleteReaderDoorInputOutputData(strSystemWorkID, m_DeviceID, CInt(m_DeviceID))

            ' Inputs are disabled before NewDeviceData runs and again after ClearAllInputs, so the
            ' form ends read-only until another action enables it.
            Call AllInputDisable()
            Call NewDeviceData()
            LayoutControlGroup.BeginUpdate()
            Call ClearAllInputs()
            Call AllInputDisable()
            LoadDeviceList()
            LayoutControlGroup.EndUpdate()

            ' Clearing the flag after the reset keeps the next save from taking the new-device
            ' insert path.
            m_bDeviceNew = False
        End Using

        MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")
    End Sub
#End Region

End Class
