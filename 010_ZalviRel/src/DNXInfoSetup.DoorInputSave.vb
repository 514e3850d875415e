' Saves edits to a door and to a single input point back into the device tables. SaveDoorData
' validates the door fields and reads the door's current wiring by its pre-edit name. A renamed
' door is rejected if any derived name already exists. The old reader, input and output rows get
' device-based default names, then the door row is written and the newly chosen rows get
' door-based names and location. SaveInputData validates and writes one UPDATE to either the
' controller or the expansion input table. Both rely on form fields such as m_DeviceID, m_DoorName
' and m_InputName holding the current record, and refresh the stored name after saving.
Imports System.Data.OleDb

Imports CyteTecon
Imports CyteTecon.DatabaseHelper

Imports DevExpress.XtraEditors.Controls

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Door Function"

#Region "Save Function"

    ''' <summary>
    ''' Returns True only after every write and the door list reload have run. Validation failure, a
    ''' failed door lookup or any duplicate derived name returns False before anything is written.
    ''' </summary>
    Private Function SaveDoorData() As Boolean

        Dim vDR As OleDbDataReader
        Dim vStrSQL As String = ""
        Dim vStrSystemWorkID, vStrDeviceID, vStrDoorName, vStrDoorEnable, vStrCabDoorEnable, vStrDoorLocationArea, vStrDoorLocationFloor As String
        Dim vStrDoorEntryReader, vStrDoorExitReader, vStrDoorExit, vStrDoorContact, vStrDoorRelay, vStrCabDoorRelay, vStrDoorMemo As String
        Dim vStrEntryReaderID, vStrExitReaderID, vStrExitID, vStrContactID, vStrDoorLockID, vStrCabDoorLockID As String
        Dim vStrNEntryReaderName, vStrNExitReaderName, vStrNExitName, vStrNContactName, vStrNDoorLockName As String
        Dim vStrOEntryReaderName, vStrOExitReaderName, vStrOExitName, vStrOContactName, vStrODoorLockName As String
        Dim vStrEntryReaderName, vStrExitReaderName, vStrExitName, vStrContactName, vStrDoorLockName As String
        Dim vStrTestEntryReaderName, vStrTestExitReaderName, vStrTestExitName, vStrTestContactName As String

        ' Set to False first so that every early Exit Function below reports failure to the
        ' caller.
        SaveDoorData = False

        'Check User Input.
        If ValidCheckDoor() = False Then
            Exit Function
        End If

        'Update Local Data
        vStrSystemWorkID = "1"
        ' SystemWorkID is fixed at "1" and appears both in the SET and in the WHERE of the door
        ' update. Only the name, area, floor and memo are trimmed; the enable flag becomes "1" or
        ' "0".
        vStrDoorName = Trim(teDoorName.Text)
        vStrDoorEnable = IIf(ceDrDoorEnable.Checked = True, "1", "0")
        vStrDoorLocationArea = Trim(cbeDrArea.Text)
        vStrDoorLocationFloor = Trim(cbeDrFloor.Text)
        ' getID turns each combo's display text into the ID of a point on device m_DeviceID,
        ' scoped by the "Reader", "Input" or "Output" category. These are the newly selected
        ' points, and their IDs key the second round of UPDATEs.
        vStrDoorEntryReader = getID(m_DeviceID, Trim(cbeDrEntryReader.Text), "Reader")
        vStrDoorExitReader = getID(m_DeviceID, Trim(cbeDrExitReader.Text), "Reader")
        vStrDoorExit = getID(m_DeviceID, Trim(cbeDrExit.Text), "Input")
        vStrDoorContact = getID(m_DeviceID, Trim(cbeDrContact.Text), "Input")
        vStrDoorRelay = getID(m_DeviceID, Trim(cbeDrLock.Text), "Output")
        vStrDoorMemo = Trim(teDrMemo.Text)

        ' The previous wiring defaults to ID "0". If the lookup below returns a reader but no
        ' rows, the reset UPDATEs target ID "0" and the default names end in ".00".
        vStrEntryReaderID = "0"
        vStrExitReaderID = "0"
        vStrExitID = "0"
        vStrContactID = "0"
        vStrDoorLockID = "0"

        ' The lookup uses m_DoorName, the name before this edit, so it must run before m_DoorName
        ' is reassigned near the end. If several rows share the name, the values from the last row
        ' read are kept.
        vDR = cmdExcuteReader("SELECT * FROM System_Device_Door WHERE DoorName = N'" + EscapeSqlText(m_DoorName) + "'")
        ' A Nothing reader is reported as invalid data and aborts the save before any table is
        ' changed.
        If Not vDR Is Nothing Then
            Do While vDR.Read()
                vStrDeviceID = vDR("DeviceID").ToString
                vStrEntryReaderID = vDR("DoorEntryReader").ToString
                vStrExitReaderID = vDR("DoorExitReader").ToString
                vStrExitID = vDR("DoorExit").ToString
                vStrContactID = vDR("DoorContact").ToString
                vStrDoorLockID = vDR("DoorRelay").ToString
            Loop
            vDR.Close()
        Else
            MsgBox("Invalid Data - " + m_DoorName, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        End If

        ' These are the names the new rows will actually receive below: door name, "-", and the
        ' label or item text. Building them the same way lets the duplicate checks test exactly
        ' what will be stored.
        vStrTestEntryReaderName = vStrDoorName + "-" + lbDrEntryReader.Text
        vStrTestExitReaderName = vStrDoorName + "-" + lbDrExitReader.Text
        vStrTestExitName = vStrDoorName + "-" + itm0033
        vStrTestContactName = vStrDoorName + "-" + itm0032
        vStrDoorLockName = vStrDoorName + "-" + itm0052

        ' The checks run only when the door name changed, because an unchanged name yields the
        ' same derived names the door already owns. The exit and contact names are checked against
        ' both input tables, and the lock name by both output checks. The first clash shows its
        ' field label and stops.
        If m_DoorName <> vStrDoorName Then
            If CheckDoorNameDuplicate(vStrDoorName) = True Then
                MsgBox(msg0003 + " - " + lbDoorName.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckReaderNameDuplicate(vStrTestEntryReaderName) = True Then
                MsgBox(msg0003 + " - " + lbDrEntryReader.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckReaderNameDuplicate(vStrTestExitReaderName) = True Then
                MsgBox(msg0003 + " - " + lbDrExitReader.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckInputNameDuplicate(vStrTestExitName) = True Then
                MsgBox(msg0003 + " - " + lbDrExit.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckInputNameDuplicate(vStrTestContactName) = True Then
                MsgBox(msg0003 + " - " + lbDrContact.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckInputNameDuplicateExp(vStrTestExitName) = True Then
                MsgBox(msg0003 + " - " + lbDrExit.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckInputNameDuplicateExp(vStrTestContactName) = True Then
                MsgBox(msg0003 + " - " + lbDrContact.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckOuputNameDuplicate(vStrDoorLockName) = True Then
                MsgBox(msg0003 + " - " + lbDrLock.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckOuputNameDuplicateExp(vStrDoorLockName) = True Then
                MsgBox(msg0003 + " - " + lbDrLock.Text, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
        End If

        ' These are the default names for the previously wired points. Each is built from the
        ' device name, a category text, a dot and the old ID cut to its last two characters after
        ' "00" is prefixed. For example, "3" becomes "003" and then "03", "12" stays "12", and
        ' "123" becomes "23".
        vStrNEntryReaderName = m_DeviceName + "_" + cit0013 + "." + Strings.Right("00" + vStrEntryReaderID, 2)
        vStrNExitReaderName = m_DeviceName + "_" + cit0013 + "." + Strings.Right("00" + vStrExitReaderID, 2)
        vStrNExitName = m_DeviceName + "_" + cit0014 + "." + Strings.Right("00" + vStrExitID, 2) + "_" + cit0016
        vStrNContactName = m_DeviceName + "_" + cit0014 + "." + Strings.Right("00" + vStrContactID, 2) + "_" + cit0017
        vStrNDoorLockName = m_DeviceName + "_" + cit0015 + "." + Strings.Right("00" + vStrDoorLockID, 2) + "_" + cit0018

        'Update Reader Name
        vStrSQL = "UPDATE System_Device_Reader"
        ' The old entry reader is renamed to its default before the new reader is named. If the
        ' user kept the same reader, the later UPDATE on the same ReaderID overwrites this default
        ' with the door-based name. Swapping the two rounds would leave a still-wired reader with
        ' its default name.
        vStrSQL = vStrSQL + " SET ReaderName = N'" + vStrNEntryReaderName + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND ReaderID =N'" + vStrEntryReaderID + "'"
        cmdExcuteNonQuery(vStrSQL)

        vStrSQL = "UPDATE System_Device_Reader"
        vStrSQL = vStrSQL + " SET ReaderName = N'" + vStrNExitReaderName + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND ReaderID =N'" + vStrExitReaderID + "'"
        cmdExcuteNonQuery(vStrSQL)

        'Update Input Name
        vStrSQL = "UPDATE System_Device_Input"
        ' The released input gets area and floor itm1003 along with its default name. Only rows
        ' whose InputStatusType is '0' are touched, so rows of other status types sharing this
        ' InputID keep their values.
        vStrSQL = vStrSQL + " SET InputLocationArea= N'" + itm1003 + "',"
        vStrSQL = vStrSQL + " InputLocationFloor = N'" + itm1003 + "',"
        vStrSQL = vStrSQL + " InputName = N'" + vStrNExitName + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND InputID =N'" + vStrExitID + "'"
        vStrSQL = vStrSQL + " AND InputStatusType = '0'"
        cmdExcuteNonQuery(vStrSQL)

        vStrSQL = "UPDATE System_Device_Input"
        vStrSQL = vStrSQL + " SET InputLocationArea= N'" + itm1003 + "',"
        vStrSQL = vStrSQL + " InputLocationFloor = N'" + itm1003 + "',"
        vStrSQL = vStrSQL + " InputName = N'" + vStrNContactName + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND InputID =N'" + vStrContactID + "'"
        vStrSQL = vStrSQL + " AND InputStatusType = '0'"
        cmdExcuteNonQuery(vStrSQL)

        'Update Output Name
        vStrSQL = "UPDATE System_Device_Output"
        ' The output reset has no status-type filter, so every row with this DeviceID and OutputID
        ' is renamed.
        vStrSQL = vStrSQL + " SET OutputLocationArea = N'" + itm1003 + "',"
        vStrSQL = vStrSQL + " OutputLocationFloor = N'" + itm1003 + "',"
        vStrSQL = vStrSQL + " OutputName = N'" + vStrNDoorLockName + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID =N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND OutputID =N'" + vStrDoorLockID + "'"
        cmdExcuteNonQuery(vStrSQL)

        vStrSQL = "UPDATE System_Device_Door"
        ' The door row is keyed by SystemWorkID, DeviceID and DoorID, not by name. This lets
        ' DoorName sit in the SET list and be renamed. DeviceID and DoorID are written back with
        ' the same values used in the WHERE.
        vStrSQL = vStrSQL + " SET SystemWorkID = N'" + vStrSystemWorkID + "',"
        vStrSQL = vStrSQL + " DeviceID = N'" + m_DeviceID + "',"
        vStrSQL = vStrSQL + " DoorID = N'" + m_DoorID + "',"
        vStrSQL = vStrSQL + " DoorName = N'" + EscapeSqlText(vStrDoorName) + "',"
        vStrSQL = vStrSQL + " DoorEnable = N'" + vStrDoorEnable + "',"
        vStrSQL = vStrSQL + " DoorLocationArea = N'" + EscapeSqlText(vStrDoorLocationArea) + "',"
        vStrSQL = vStrSQL + " DoorLocationFloor = N'" + EscapeSqlText(vStrDoorLocationFloor) + "',"
        vStrSQL = vStrSQL + " DoorEntryReader = N'" + vStrDoorEntryReader + "',"
        vStrSQL = vStrSQL + " DoorExitReader = N'" + vStrDoorExitReader + "',"
        vStrSQL = vStrSQL + " DoorExit = N'" + vStrDoorExit + "',"
        vStrSQL = vStrSQL + " DoorContact = N'" + vStrDoorContact + "',"
        vStrSQL = vStrSQL + " DoorRelay = N'" + vStrDoorRelay + "',"
        vStrSQL = vStrSQL + " DoorMemo = N'" + EscapeSqlText(vStrDoorMemo) + "',"
        ' The timestamp is the local time formatted as year-month-day and 24-hour time. gLoginID
        ' records who made the change.
        vStrSQL = vStrSQL + " LastUpdateDateTime = N'" + Format(Now(), "yyyy-MM-dd HH:mm:ss") + "',"
        vStrSQL = vStrSQL + " LastUpdateLoginID = N'" + gLoginID + "',"
        vStrSQL = vStrSQL + " LastUpdateIP = N'192.0.0.1'"
        vStrSQL = vStrSQL + " WHERE SystemWorkID = N'" + vStrSystemWorkID + "'"
        vStrSQL = vStrSQL + " AND DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND DoorID =N'" + m_DoorID + "'"
        cmdExcuteNonQuery(vStrSQL)

        'Update Reader Name
        vStrSQL = "UPDATE System_Device_Reader"
        ' The newly selected entry reader is renamed to door name + "-" + label. This matches
        ' vStrTestEntryReaderName, which was checked for duplicates above.
        vStrSQL = vStrSQL + " SET ReaderName = N'" + EscapeSqlText(vStrDoorName) + "-" + lbDrEntryReader.Text + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND ReaderID =N'" + vStrDoorEntryReader + "'"
        cmdExcuteNonQuery(vStrSQL)

        vStrSQL = "UPDATE System_Device_Reader"
        vStrSQL = vStrSQL + " SET ReaderName = N'" + EscapeSqlText(vStrDoorName) + "-" + lbDrExitReader.Text + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND ReaderID =N'" + vStrDoorExitReader + "'"
        cmdExcuteNonQuery(vStrSQL)

        'Update Input Name
        vStrSQL = "UPDATE System_Device_Input"
        ' The new exit input takes the door's area and floor as well as its door-based name. As in
        ' the reset, only rows with InputStatusType '0' are updated.
        vStrSQL = vStrSQL + " SET InputLocationArea= N'" + EscapeSqlText(vStrDoorLocationArea) + "',"
        vStrSQL = vStrSQL + " InputLocationFloor = N'" + EscapeSqlText(vStrDoorLocationFloor) + "',"
        vStrSQL = vStrSQL + " InputName = N'" + EscapeSqlText(vStrDoorName) + "-" + itm0033 + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND InputID =N'" + vStrDoorExit + "'"
        vStrSQL = vStrSQL + " AND InputStatusType = '0'"
        cmdExcuteNonQuery(vStrSQL)

        vStrSQL = "UPDATE System_Device_Input"
        vStrSQL = vStrSQL + " SET InputLocationArea= N'" + EscapeSqlText(vStrDoorLocationArea) + "',"
        vStrSQL = vStrSQL + " InputLocationFloor = N'" + EscapeSqlText(vStrDoorLocationFloor) + "',"
        vStrSQL = vStrSQL + " InputName = N'" + EscapeSqlText(vStrDoorName) + "-" + itm0032 + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND InputID =N'" + vStrDoorContact + "'"
        vStrSQL = vStrSQL + " AND InputStatusType = '0'"
        cmdExcuteNonQuery(vStrSQL)

        'Update Output Name
        vStrSQL = "UPDATE System_Device_Output"
        ' The new lock output mirrors the input naming, using the door's location and door name +
        ' "-" + itm0052.
        vStrSQL = vStrSQL + " SET OutputLocationArea = N'" + EscapeSqlText(vStrDoorLocationArea) + "',"
        vStrSQL = vStrSQL + " OutputLocationFloor = N'" + EscapeSqlText(vStrDoorLocationFloor) + "',"
        vStrSQL = vStrSQL + " OutputName = N'" + EscapeSqlText(vStrDoorName) + "-" + itm0052 + "'"
        vStrSQL = vStrSQL + " WHERE DeviceID =N'" + m_DeviceID + "'"
        vStrSQL = vStrSQL + " AND OutputID =N'" + vStrDoorRelay + "'"
        cmdExcuteNonQuery(vStrSQL)

        ' m_DoorName is updated only after all writes succeed in sequence. The next save then
        ' looks up the door row and judges a rename against the stored name.
        m_DoorName = vStrDoorName

        ' Both containers are held in update mode while the door tab list is rebuilt and the saved
        ' door is shown again. EndUpdate then lays them out once instead of after every change.
        LayoutControlGroup.BeginUpdate()
        tabGrpDevices.BeginUpdate()
        LoadDoorTabItemList()
        DisplaySelectedDoorData(vStrDoorName)
        LayoutControlGroup.EndUpdate()
        tabGrpDevices.EndUpdate()

        SaveDoorData = True

    End Function

#End Region

#Region "Check Function"

    ''' <summary>
    ''' The fields are checked in on-screen order and stop at the first failure. The failing control
    ''' gets focus and an ErrorProvider message, and False is returned. The 50-character limit is
    ''' measured on the raw Text before any trimming; the combos only have to be non-empty.
    ''' </summary>
    Private Function ValidCheckDoor() As Boolean

        'Check User Input.
        With Me.teDoorName
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.teDoorName, msg0029)
                Exit Function
            End If

            If .Text.Length > 50 Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.teDoorName, msg0039)
                Exit Function
            End If
        End With

        With Me.cbeDrArea
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.cbeDrArea, msg0030)
                Exit Function
            End If
        End With

        With Me.cbeDrFloor
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.cbeDrFloor, msg0031)
                Exit Function
            End If
        End With

        With Me.cbeDrEntryReader
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.cbeDrEntryReader, msg0032)
                Exit Function
            End If
        End With

        With Me.cbeDrExitReader
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.cbeDrExitReader, msg0033)
                Exit Function
            End If
        End With

        With Me.cbeDrExit
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.cbeDrExit, msg0034)
                Exit Function
            End If
        End With

        With Me.cbeDrContact
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.cbeDrContact, msg0035)
                Exit Function
            End If
        End With

        With Me.cbeDrLock
            If .Text = "" Then
                ValidCheckDoor = False
                .Focus()
                ErrorProvider.SetError(Me.cbeDrLock, msg0036)
                Exit Function
            End If
        End With

        ValidCheckDoor = True

    End Function

    ''' <summary>
    ''' Any row in System_Device_Door with this exact name counts as a duplicate, whatever device it
    ''' belongs to, so door names are unique across all devices. A Nothing result from the scalar
    ''' query means no match. Callers only use this when the name changed, so the door's own row is
    ''' not matched.
    ''' </summary>
    Private Function CheckDoorNameDuplicate(ByVal strT As String) As Boolean

        Dim vObjRet As Object

        'Select By DoorName 
        vObjRet = cmdExcuteScalar("SELECT * FROM System_Device_Door WHERE DoorName = N'" + EscapeSqlText(strT) + "'")
        If vObjRet = Nothing Then
            CheckDoorNameDuplicate = False
        Else
            CheckDoorNameDuplicate = True
        End If

    End Function

#End Region

#End Region

#Region "Input Function"

#Region "Save Function"

    ''' <summary>
    ''' Returns True after the single UPDATE has been issued. It returns False when validation fails
    ''' or the new name exists in either input table. Form fields m_DeviceID, m_InputID,
    ''' m_InputStatusType and, for expansion boards, m_ExpBoardType and m_ExpBoardIndex must
    ''' describe the selected input.
    ''' </summary>
    Private Function SaveInputData() As Boolean

        Dim vStrSQL As String = ""
        Dim vStrSystemWorkID, vStrInputStatusType, vStrInputOPType, vStrInputName, vStrInputEnable, vStrInputLocationArea, vStrInputLocationFloor As String
        Dim vStrInputType, vStrInputNoNc, vStrInputTimeschedule, vStrInputDoorContactAlarmEnable, vStrInputDoorContactOutput As String
        Dim vStrInputDoorOpenAlarmEnable, vStrInputDoorOpenAlarmDelayTime, vStrInputDoorForcedOpenAlarmEnable As String
        Dim vStrInputDoorForcedOpenAlarmDelayTime, vStrInputNotification, vStrInputMemo As String

        SaveInputData = False

        'Check User Input.
        If ValidCheckInput() = False Then
            Exit Function
        End If

        'Update Local Data
        vStrSystemWorkID = "1"
        ' Unlike the name and memo, area and floor are stored without trimming.
        vStrInputName = Trim(teInputName.Text)
        vStrInputEnable = IIf(ceInInputEnable.Checked = True, "1", "0")
        vStrInputLocationArea = cbeInArea.Text
        vStrInputLocationFloor = cbeInFloor.Text
        ' Several combo values are stored as their SelectedIndex, which converts to decimal text
        ' when assigned to a String. For example, the third entry becomes "2". This ties the
        ' stored values to the item order in each combo.
        vStrInputType = cbeInType.SelectedIndex
        ' The status type is read from the stored row found by the pre-edit name m_InputName, so
        ' this must happen before m_InputName is reassigned. Only the controller branch writes
        ' this value; the expansion branch writes m_InputStatusType.
        vStrInputStatusType = getFieldValue("InputStatusType", "System_Device_Input", "InputName", m_InputName)
        vStrInputNoNc = cbeInPointType.SelectedIndex
        vStrInputTimeschedule = getID("", Trim(cbeInTimeschedule.Text), "Timeschedule")
        vStrInputDoorContactAlarmEnable = cbeInDoorContactAlarmEnable.SelectedIndex
        ' If no lock output resolves to an ID, getID's empty result is replaced by "0". This keeps
        ' InputDoorContactOutput from being written as an empty string.
        vStrInputDoorContactOutput = getID(m_DeviceID, cbeInDoorContactDoorLock.Text, "Output")
        vStrInputDoorContactOutput = IIf(vStrInputDoorContactOutput = "", "0", vStrInputDoorContactOutput)
        vStrInputDoorOpenAlarmEnable = IIf(ceInDoorOpenAlarmEnable.Checked = True, "1", "0")
        vStrInputDoorOpenAlarmDelayTime = cbeInDoorOpenAlarmDelayTime.SelectedIndex
        vStrInputDoorForcedOpenAlarmEnable = IIf(ceInDoorForcedOpenAlarmEnable.Checked = True, "1", "0")
        vStrInputDoorForcedOpenAlarmDelayTime = cbeInDoorForcedOpenAlarmDelayTime.SelectedIndex
        ' The operation type is inverted relative to the combo. Index 1 stores 0, and any other
        ' index, including -1 for no selection, stores 1.
        vStrInputOPType = IIf(cbeInputOPType.SelectedIndex = 1, 0, 1)
        vStrInputNotification = IIf(ceInNotification.Checked = True, "1", "0")
        vStrInputMemo = Trim(teInMemo.Text)

        'Check InputName Re-Enter
        If m_InputName <> vStrInputName Then
            ' A changed name is checked in both the controller and the expansion input tables. Or
            ' does not short-circuit, so both queries run every time.
            If CheckInputNameDuplicate(vStrInputName) = True Or CheckInputNameDuplicateExp(vStrInputName) = True Then
                MsgBox(msg0003, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
        End If

        ' Only the exact text "Controller" selects System_Device_Input; any other value updates
        ' System_Device_Input_Exp. The expansion row is identified additionally by ExpBoardType
        ' and ExpBoardIndex. Both branches match on m_InputStatusType in the WHERE, so the row
        ' found keeps the status type it was loaded with.
        If m_DeviceCtrlExpType = "Controller" Then
            vStrSQL = "UPDATE System_Device_Input"
            vStrSQL = vStrSQL + " SET SystemWorkID = N'" + vStrSystemWorkID + "',"
            vStrSQL = vStrSQL + " DeviceID = N'" + m_DeviceID + "',"
            vStrSQL = vStrSQL + " InputID = N'" + m_InputID + "',"
            vStrSQL = vStrSQL + " InputStatusType = N'" + vStrInputStatusType + "',"
            vStrSQL = vStrSQL + " InputOPType = N'" + vStrInputOPType + "',"
            vStrSQL = vStrSQL + " InputName = N'" + EscapeSqlText(vStrInputName) + "',"
            vStrSQL = vStrSQL + " InputEnable = N'" + vStrInputEnable + "',"
            vStrSQL = vStrSQL + " InputLocationArea= N'" + EscapeSqlText(vStrInputLocationArea) + "',"
            vStrSQL = vStrSQL + " InputLocationFloor = N'" + EscapeSqlText(vStrInputLocationFloor) + "',"
            vStrSQL = vStrSQL + " InputType = N'" + vStrInputType + "',"
            vStrSQL = vStrSQL + " InputNoNc = N'" + vStrInputNoNc + "',"
            vStrSQL = vStrSQL + " InputTimeschedule = N'" + vStrInputTimeschedule + "',"
            vStrSQL = vStrSQL + " InputDoorContactAlarmEnable = N'" + vStrInputDoorContactAlarmEnable + "',"
            vStrSQL = vStrSQL + " InputDoorContactOutput = N'" + vStrInputDoorContactOutput + "',"
            vStrSQL = vStrSQL + " InputDoorOpenAlarmEnable = N'" + vStrInputDoorOpenAlarmEnable + "',"
            vStrSQL = vStrSQL + " InputDoorOpenAlarmDelayTime = N'" + vStrInputDoorOpenAlarmDelayTime + "',"
            vStrSQL = vStrSQL + " InputDoorForcedOpenAlarmEnable = N'" + vStrInputDoorForcedOpenAlarmEnable + "',"
            vStrSQL = vStrSQL + " InputDoorForcedOpenAlarmDelayTime = N'" + vStrInputDoorForcedOpenAlarmDelayTime + "',"
            vStrSQL = vStrSQL + " InputNotification = N'" + vStrInputNotification + "',"
            vStrSQL = vStrSQL + " InputMemo = N'" + EscapeSqlText(vStrInputMemo) + "',"
            vStrSQL = vStrSQL + " LastUpdateDateTime = N'" + Format(Now(), "yyyy-MM-dd HH:mm:ss") + "',"
            vStrSQL = vStrSQL + " LastUpdateLoginID = N'" + gLoginID + "',"
            vStrSQL = vStrSQL + " LastUpdateIP = N'192.0.0.1'"
            vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
            vStrSQL = vStrSQL + " AND InputID =N'" + m_InputID + "'"
            vStrSQL = vStrSQL + " AND InputStatusType = N'" + m_InputStatusType + "'"
        Else
            vStrSQL = "UPDATE System_Device_Input_Exp"
            vStrSQL = vStrSQL + " SET SystemWorkID = N'" + vStrSystemWorkID + "',"
            vStrSQL = vStrSQL + " DeviceID = N'" + m_DeviceID + "',"
            vStrSQL = vStrSQL + " ExpBoardType = N'" + m_ExpBoardType + "',"
            vStrSQL = vStrSQL + " ExpBoardIndex = N'" + m_ExpBoardIndex + "',"
            vStrSQL = vStrSQL + " InputID = N'" + m_InputID + "',"
            vStrSQL = vStrSQL + " InputStatusType = N'" + m_InputStatusType + "',"
            vStrSQL = vStrSQL + " InputOPType = N'" + vStrInputOPType + "',"
            vStrSQL = vStrSQL + " InputName = N'" + EscapeSqlText(vStrInputName) + "',"
            vStrSQL = vStrSQL + " InputLocationArea= N'" + EscapeSqlText(vStrInputLocationArea) + "',"
            vStrSQL = vStrSQL + " InputLocationFloor = N'" + EscapeSqlText(vStrInputLocationFloor) + "',"
            vStrSQL = vStrSQL + " InputType = N'" + vStrInputType + "',"
            vStrSQL = vStrSQL + " InputNoNc = N'" + vStrInputNoNc + "',"
            vStrSQL = vStrSQL + " InputTimeschedule = N'" + vStrInputTimeschedule + "',"
            vStrSQL = vStrSQL + " InputDoorContactAlarmEnable = N'" + vStrInputDoorContactAlarmEnable + "',"
            vStrSQL = vStrSQL + " InputDoorContactOutput = N'" + vStrInputDoorContactOutput + "',"
            vStrSQL = vStrSQL + " InputDoorOpenAlarmEnable = N'" + vStrInputDoorOpenAlarmEnable + "',"
            vStrSQL = vStrSQL + " InputDoorOpenAlarmDelayTime = N'" + vStrInputDoorOpenAlarmDelayTime + "',"
            vStrSQL = vStrSQL + " InputDoorForcedOpenAlarmEnable = N'" + vStrInputDoorForcedOpenAlarmEnable + "',"
            vStrSQL = vStrSQL + " InputDoorForcedOpenAlarmDelayTime = N'" + vStrInputDoorForcedOpenAlarmDelayTime + "',"
            vStrSQL = vStrSQL + " InputMemo = N'" + EscapeSqlText(vStrInputMemo) + "',"
            vStrSQL = vStrSQL + " LastUpdateDateTime = N'" + Format(Now(), "yyyy-MM-dd HH:mm:ss") + "',"
            vStrSQL = vStrSQL + " LastUpdateLoginID = N'" + gLoginID + "',"
            vStrSQL = vStrSQL + " LastUpdateIP = N'192.0.0.1',"
            vStrSQL = vStrSQL + " InputEnable = N'" + vStrInputEnable + "',"
            vStrSQL = vStrSQL + " InputNotification = N'" + vStrInputNotification + "'"
            vStrSQL = vStrSQL + " WHERE DeviceID = N'" + m_DeviceID + "'"
            vStrSQL = vStrSQL + " AND ExpBoardType =N'" + m_ExpBoardType + "'"
            vStrSQL = vStrSQL + " AND ExpBoardIndex =N'" + m_ExpBoardIndex + "'"
            vStrSQL = vStrSQL + " AND InputID =N'" + m_InputID + "'"
            vStrSQL = vStrSQL + " AND InputStatusType = N'" + m_InputStatusType + "'"
        End If

        ' One statement is executed for whichever branch was built above.
        cmdExcuteNonQuery(vStrSQL)

        ' Storing the saved name lets the next call skip the duplicate check when the name is
        ' unchanged. The next status-type lookup also finds the row under its new name.
        m_InputName = vStrInputName

        SaveInputData = True

    End Function

#End Region

#Region "Check Function"

    ''' <summary>
    ''' Uses the same first-failure pattern as ValidCheckDoor, covering the name and the point type,
    ''' input type and time schedule combos. Area, floor and the alarm settings are not checked, so
    ''' they may be saved empty or unselected.
    ''' </summary>
    Private Function ValidCheckInput() As Boolean

        'Check User Input.
        With Me.teInputName
            If .Text = "" Then
                ValidCheckInput = False
                .Focus()
                ErrorProvider.SetError(Me.teInputName, msg0040)
                Exit Function
            End If

            If .Text.Length > 50 Then
                ValidCheckInput = False
                .Focus()
                ErrorProvider.SetError(Me.teInputName, msg0041)
                Exit Function
            End If
        End With

        With Me.cbeInPointType
            If .Text = "" Then
                ValidCheckInput = False
                .Focus()
                ErrorProvider.SetError(Me.cbeInPointType, msg0042)
                Exit Function
            End If
        End With

        With Me.cbeInType
            If .Text = "" Then
                ValidCheckInput = False
                .Focus()
                ErrorProvider.SetError(Me.cbeInType, msg0043)
                Exit Function
            End If
        End With

        With Me.cbeInTimeschedule
            If .Text = "" Then
                ValidCheckInput = False
                .Focus()
                ErrorProvider.SetError(Me.cbeInTimeschedule, msg0044)
                Exit Function
            End If
        End With

        ValidCheckInput = True

    End Function

    ''' <summary>
    ''' Matches the name against every row of System_Device_Input on any device. Any non-Nothing
    ''' scalar result counts as taken.
    ''' </summary>
    Private Function CheckInputNameDuplicate(ByVal strT As String) As Boolean

        Dim vObjRet As Object

        'Select By InputName 
        vObjRet = cmdExcuteScalar("SELECT * FROM System_Device_Input WHERE InputName = N'" + EscapeSqlText(strT) + "'")
        If vObjRet = Nothing Then
            CheckInputNameDuplicate = False
        Else
            CheckInputNameDuplicate = True
        End If

    End Function

    ''' <summary>
    ''' The expansion-table counterpart of CheckInputNameDuplicate. Callers query both, so one name
    ''' cannot exist in the controller and the expansion tables at once.
    ''' </summary>
    Private Function CheckInputNameDuplicateExp(ByVal strT As String) As Boolean

        Dim vObjRet As Object

        'Select By InputName 
        vObjRet = cmdExcuteScalar("SELECT * FROM System_Device_Input_Exp WHERE InputName = N'" + EscapeSqlText(strT) + "'")
        If vObjRet = Nothing Then
            CheckInputNameDuplicateExp = False
        Else
            CheckInputNameDuplicateExp = True
        End If

    End Function

    ''' <summary>
    ''' Each single quote is doubled so free text stays inside an N'...' literal. For example, Lab's
    ''' door becomes Lab''s door, which the database stores as the original text. Only values passed
    ''' through here get this treatment.
    ''' </summary>
    Private Function EscapeSqlText(ByVal strValue As String) As String

        'Double single quotes inside SQL string literals
        EscapeSqlText = Replace(strValue, "'", "''")

    End Function

#End Region

#End Region

End Class
