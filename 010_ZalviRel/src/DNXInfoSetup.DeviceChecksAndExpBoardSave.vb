' Saves and checks controller devices and their expansion boards in the database for this setup
' form. Every statement is built by joining text values run through SqlEscape, then executed with
' cmdExcuteNonQuery or read back with cmdExcuteScalar. SaveExpBoardData reads the expansion-board
' editor controls and validates them with ValidCheckExpBoard and CheckExpBoardNameDuplicate. It
' then updates the board row and the area and floor of that board's inputs and outputs.
' m_ExpBoardName holds the last saved board name, so the duplicate check runs only when the name
' has changed. DeleteReaderDoorInputOutputData clears one device from every related table before
' ResetCommunication, and the remaining helpers answer duplicate-name and highest-ID questions
' with single scalar queries.
Imports CyteTecon.Common
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonFunctions
Imports CyteTecon.CommunicationFunctions
Imports CyteTecon.PublicFunctions
Imports CyteTecon.modLicense
Imports DevExpress.Utils

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so the value stays inside the surrounding N'...' literal; for
    ''' example O'Neil becomes O''Neil. A Nothing value becomes an empty string, so callers never
    ''' concatenate Nothing into a statement.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal strValue As String) As String
        If strValue Is Nothing Then
            Return ""
        End If
        Return strValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Removes a device and every row that refers to it, one DELETE per table, each keyed by
    ''' SystemWorkID and DeviceID. The global-ID table is the exception and is keyed by the global
    ''' device ID alone.
    ''' </summary>
    Private Sub DeleteReaderDoorInputOutputData(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strGlobalDeviceID As String)
        Dim strSQLString As String = ""

        strSQLString = "DELETE FROM System_Device"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Global_ID"
        strSQLString = strSQLString & " WHERE DeviceGlobalID = N'" & SqlEscape(strGlobalDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Reader"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Reader_Function"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Reader_Type"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Global_AntiPassback"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Door"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Input"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Output"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Event_Local_Output_Time"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Event_Global_Output_Time"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Event_Input_Local_Link_Output_Time"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Event_Input_Global_Link_Output_Time"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM Data_AccessRight_Detail"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Reader_Fingerprint"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Reader_Iris"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM Comm_Send_Packet_Cardholder"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM Fire_Alarm_Door_Group_Code"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM Fire_Alarm_Door_Group_List"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM Input_Relation_Output_Group_Code"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM Input_Relation_Output_Group_List"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        ' This second anti-passback delete removes rows where the device is the anti-passback
        ' target (APB columns), not the owner already removed above.
        strSQLString = "DELETE FROM System_Device_Global_AntiPassback"
        strSQLString = strSQLString & " WHERE APBSystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND APBDeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Output_Group_List"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        ' Output group lists are cleared twice as well: first where the device owns the list, then
        ' here where the device is referenced as the output group's device.
        strSQLString = "DELETE FROM System_Device_Output_Group_List"
        strSQLString = strSQLString & " WHERE OutputGroupSystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND OutputGroupDeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Output_Group_Set_Up_Code"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Output_Group_Set_Up_List"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        ' Set-up list rows that point at this device's outputs from other devices are cleared by
        ' the Output* columns.
        strSQLString = "DELETE FROM System_Device_Output_Group_Set_Up_List"
        strSQLString = strSQLString & " WHERE OutputSystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND OutputDeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_ExpBoard"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Input_Exp"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        strSQLString = "DELETE FROM System_Device_Output_Exp"
        strSQLString = strSQLString & " WHERE SystemWorkID = N'" & SqlEscape(strSystemWorkID) & "' AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
        cmdExcuteNonQuery(strSQLString)

        ' Called only after all deletes, so the communication state is rebuilt from tables that no
        ' longer contain the device.
        ResetCommunication()
    End Sub
    ''' <summary>
    ''' cmdExcuteScalar returns the first column of the first matching row, or Nothing when no row
    ''' matches. The result is therefore True as soon as any device already uses this name.
    ''' </summary>
    Private Function CheckDeviceNameDuplicate(ByVal strT As String) As Boolean
        Dim strID As Object
        strID = cmdExcuteScalar("SELECT * FROM System_Device WHERE DeviceName = N'" & SqlEscape(strT) & "'")

        If strID = Nothing Then
            CheckDeviceNameDuplicate = False
        Else
            CheckDeviceNameDuplicate = True
        End If
    End Function
    ''' <summary>
    ''' MAX over an empty table yields DBNull, which maps to 0. Otherwise the text value is
    ''' converted to Long and capped, so a highest ID of 300 is returned as 255.
    ''' </summary>
    Private Function CheckDeviceMaxID() As Long
        Dim longID As Object
        longID = cmdExcuteScalar("SELECT MAX(DeviceID) FROM System_Device")

        If IsDBNull(longID) Then
            CheckDeviceMaxID = 0
        Else
            CheckDeviceMaxID = longID.ToString
        End If

        If CheckDeviceMaxID >= 255 Then
            CheckDeviceMaxID = 255
        End If
    End Function
    ''' <summary>
    ''' Returns the first column of the first device row with this name, as text. When the scalar is
    ''' DBNull or Nothing, the numeric 0 is assigned and converted, so the caller receives "0".
    ''' </summary>
    Private Function CheckDeviceWorkID(ByVal strT As String) As String
        Dim strID As Object

        strID = cmdExcuteScalar("SELECT * FROM System_Device WHERE DeviceName= N'" & SqlEscape(strT) & "'")

        If IsDBNull(strID) Then
            CheckDeviceWorkID = 0
        ElseIf strID Is Nothing Then
            CheckDeviceWorkID = 0
        Else
            CheckDeviceWorkID = strID.ToString
        End If
    End Function
    ''' <summary>
    ''' Writes the edited expansion board back to the database. Guard checks run first, and the
    ''' function exits early with a message when a check fails. Nothing is written unless every
    ''' check passes.
    ''' </summary>
    Private Sub SaveExpBoardData()
        Dim strSQLString As String = ""

        ' The door-limit check applies only when gSWMain_Free is set; otherwise this block is
        ' skipped.
        If gSWMain_Free = True Then
            If CheckDoorLimitation() = True Then
                MsgBox(msg0082, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Sub
            End If
        End If

        If ValidCheckExpBoard() = False Then
            Exit Sub
        End If

        ' The work ID is fixed at "1" for both the SET and WHERE parts, so it is joined without
        ' escaping.
        Dim strSystemWorkID As String = "1"

        Dim strDeviceName As String = cbeEpController.Text
        ' The device is resolved from the controller name currently shown in the combo box. It is
        ' this ID, not m_DeviceID, that selects the row to update below.
        Dim strDeviceID As String = getID("", strDeviceName, "Device")
        ' The board type is stored as a code: "AE16" maps to "0", and any other text, including
        ' blank, maps to "1". Blank never reaches here because ValidCheckExpBoard rejects it.
        Dim strExpBoardType As String = IIf(cbeEpBoardType.Text = "AE16", "0", "1")
        Dim strBoardIndex As String = cbeEpBoardIndex.Text
        Dim strBoardName As String = teEpBoardName.Text
        ' The chosen address is stored as a single bit rather than its number. Address 1 becomes
        ' 1, address 3 becomes 1 << 2 = 4, and address 8 becomes 128. The combo text must be a
        ' whole number for CInt to succeed.
        Dim strBoardAddress As String = CStr(1 << (CInt(cbeEpBoardAddress.Text) - 1))
        ' Strips the unit suffix shown in the list, so "9600 bps" is stored as "9600".
        Dim strBoardBaudRate As String = Trim(cbeEpBoardBaudRate.Text.Replace("bps", ""))
        Dim strBoardArea As String = cbeEpArea.Text
        Dim strBoardFloor As String = cbeEpFloor.Text
        Dim strBoardMemo As String = teEpMemo.Text

        ' The name is checked against other boards only when it differs from the last saved name.
        ' Saving an unchanged board therefore does not match against its own row.
        If Not (m_ExpBoardName = strBoardName) Then
            If CheckExpBoardNameDuplicate(strBoardName) = True Then
                MsgBox(msg0003, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Sub
            End If
        End If

        ' The wait dialog stays up for the three updates and is disposed at End Using, before the
        ' result message box appears.
        Using New DevExpress.Utils.WaitDialogForm(msg0201, msg0202, New Size(1200, 80))
            ' The row is matched on device, type and index, and its DeviceID is then set from
            ' m_DeviceID. If the two IDs differ, the board moves to another device.
            strSQLString = "UPDATE System_Device_ExpBoard"
            strSQLString = strSQLString & " SET SystemWorkID = N'" & strSystemWorkID & "',"
            strSQLString = strSQLString & " DeviceID = N'" & SqlEscape(m_DeviceID) & "',"
            strSQLString = strSQLString & " ExpBoardType = N'" & strExpBoardType & "',"
            strSQLString = strSQLString & " ExpBoardIndex = N'" & SqlEscape(strBoardIndex) & "',"
            strSQLString = strSQLString & " ExpBoardAddress = N'" & SqlEscape(strBoardAddress) & "',"
            strSQLString = strSQLString & " ExpBoardBaudRate = N'" & SqlEscape(strBoardBaudRate) & "',"
            strSQLString = strSQLString & " ExpBoardName = N'" & SqlEscape(strBoardName) & "',"
            strSQLString = strSQLString & " ExpBoardLocationArea = N'" & SqlEscape(strBoardArea) & "',"
            strSQLString = strSQLString & " ExpBoardLocationFloor = N'" & SqlEscape(strBoardFloor) & "',"
            strSQLString = strSQLString & " ExpBoardMemo = N'" & SqlEscape(strBoardMemo) & "',"
            strSQLString = strSQLString & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQLString = strSQLString & " LastUpdateLoginID = N'" & SqlEscape(gLoginID) & "',"
            strSQLString = strSQLString & " LastUpdateIP = N'192.0.0.1'"
            strSQLString = strSQLString & " WHERE SystemWorkID = N'" & strSystemWorkID & "'"
            strSQLString = strSQLString & " AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
            strSQLString = strSQLString & " AND ExpBoardType = N'" & strExpBoardType & "'"
            strSQLString = strSQLString & " AND ExpBoardIndex = N'" & SqlEscape(strBoardIndex) & "'"
            cmdExcuteNonQuery(strSQLString)

            ' Only inputs with status type '10' take the board's area and floor; other input rows
            ' keep their own location.
            strSQLString = "UPDATE System_Device_Input_Exp"
            strSQLString = strSQLString & " SET InputLocationArea = N'" & SqlEscape(strBoardArea) & "',"
            strSQLString = strSQLString & " InputLocationFloor = N'" & SqlEscape(strBoardFloor) & "'"
            strSQLString = strSQLString & " WHERE SystemWorkID = N'" & strSystemWorkID & "'"
            strSQLString = strSQLString & " AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
            strSQLString = strSQLString & " AND ExpBoardType = N'" & strExpBoardType & "'"
            strSQLString = strSQLString & " AND ExpBoardIndex = N'" & SqlEscape(strBoardIndex) & "'"
            strSQLString = strSQLString & " AND InputStatusType = N'10'"
            cmdExcuteNonQuery(strSQLString)

            ' Unlike inputs, every output row of this board is given the board's area and floor.
            strSQLString = "UPDATE System_Device_Output_Exp"
            strSQLString = strSQLString & " SET OutputLocationArea = N'" & SqlEscape(strBoardArea) & "',"
            strSQLString = strSQLString & " OutputLocationFloor = N'" & SqlEscape(strBoardFloor) & "'"
            strSQLString = strSQLString & " WHERE SystemWorkID = N'" & strSystemWorkID & "'"
            strSQLString = strSQLString & " AND DeviceID = N'" & SqlEscape(strDeviceID) & "'"
            strSQLString = strSQLString & " AND ExpBoardType = N'" & strExpBoardType & "'"
            strSQLString = strSQLString & " AND ExpBoardIndex = N'" & SqlEscape(strBoardIndex) & "'"
            cmdExcuteNonQuery(strSQLString)

            ' Stores the saved name so the next save compares against it in the rename check.
            m_ExpBoardName = strBoardName
        End Using
        MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
    End Sub
    ''' <summary>
    ''' Clears earlier error marks, then tests type, blank name and name length in that order. Only
    ''' the first failure is flagged and focused. A name of 51 characters fails, and 50 passes.
    ''' </summary>
    Private Function ValidCheckExpBoard() As Boolean
        ErrorProvider.Clear()
        If cbeEpBoardType.Text = "" Then
            ValidCheckExpBoard = False
            cbeEpBoardType.Focus()
            ErrorProvider.SetError(cbeEpBoardType, msg0008)
        ElseIf teEpBoardName.Text = "" Then
            ValidCheckExpBoard = False
            teEpBoardName.Focus()
            ErrorProvider.SetError(teEpBoardName, msg0007)
        ElseIf teEpBoardName.Text.Length > 50 Then
            ValidCheckExpBoard = False
            teEpBoardName.Focus()
            ErrorProvider.SetError(teEpBoardName, msg0018)
        Else
            ValidCheckExpBoard = True
        End If
    End Function
    ''' <summary>
    ''' Runs the same validation as saving and asks for Yes/No confirmation. It then rebuilds the
    ''' editor: inputs are disabled, the board editor is reset, and the device list is reloaded.
    ''' </summary>
    Private Sub DeleteExpBoardData()
        Dim strSystemWorkID As String = "1"
        Dim strSQLString As String = ""

        If ValidCheckExpBoard() = False Then
            Exit Sub
        End If

        If MsgBox(msg0005, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint") = MsgBoxResult.No Then
            Exit Sub
        End If

        Using New DevExpress.Utils.WaitDialogForm(msg0905, msg0202, New Size(1200, 80))
            AllInputDisable()
            NewExpBoardData()

            ' BeginUpdate/EndUpdate batch the layout changes so the form is redrawn once after
            ' clearing and reloading, not after each step.
            LayoutControlGroup.BeginUpdate()
            ClearAllInputs()
            AllInputDisable()
            LoadDeviceList()
            LayoutControlGroup.EndUpdate()
            ' Leaves the form out of new-device mode after the reload.
            m_bDeviceNew = False
        End Using
        MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")
    End Sub
    ''' <summary>
    ''' Same scalar test as CheckDeviceNameDuplicate, applied to board names. Any existing board
    ''' with this name counts, whichever device it belongs to.
    ''' </summary>
    Private Function CheckExpBoardNameDuplicate(ByVal strT As String) As Boolean
        Dim strID As Object
        strID = cmdExcuteScalar("SELECT * FROM System_Device_ExpBoard WHERE ExpBoardName = N'" & SqlEscape(strT) & "'")

        If strID = Nothing Then
            CheckExpBoardNameDuplicate = False
        Else
            CheckExpBoardNameDuplicate = True
        End If
    End Function
    ''' <summary>
    ''' Reads the highest board index for one device and board type; DBNull, meaning no boards of
    ''' that type, gives 0.
    ''' </summary>
    Private Function CheckExpBoardMaxIndex(ByVal paDeviceID As String, ByVal paExpBoardType As String) As Long
        Dim longID As Object
        longID = cmdExcuteScalar("SELECT MAX(ExpBoardIndex) FROM System_Device_Exp WHERE DeviceID = N'" & SqlEscape(paDeviceID) & "' AND ExpBoardType = N'" & SqlEscape(paExpBoardType) & "'")

        If IsDBNull(longID) Then
            CheckExpBoardMaxIndex = 0
        Else
            CheckExpBoardMaxIndex = longID.ToString
        End If

        If CheckDeviceMaxID() >= 1 Then
            CheckExpBoardMaxIndex = 1
        End If
    End Function
End Class
