' Drives the door-status and input-status grids on the IxnoRio form. Clicking a relay or arm cell
' in gvDoorStatus asks for confirmation and sends the matching output or arm command, and each
' door button sends one fixed command. Two style handlers colour status cells and whole rows by
' comparing each cell's display text with the itm strings. Those strings must therefore hold
' exactly the texts the grid shows. ShowInputDeviceList loads enabled inputs that are not wired as
' a door contact or exit, then expansion-board inputs, filters both by the user's areas, and binds
' the result to gvInputStatus.
Imports System.Xml
Imports System.IO.Ports
Imports System.Math

Imports CyteTecon
Imports CyteTecon.DatabaseHelper

Imports CyteTecon.UserAdministrativeAuthority
Imports CyteTecon.UserGUIType
Imports CyteTecon.UserGridLayoutForControlPanel

Imports CyteTecon.UserDeviceReadStatus
Imports CyteTecon.UserDeviceCardIDList
Imports CyteTecon.UserDeviceEventLogQuery
Imports CyteTecon.UserDeviceMessageQuery
Imports CyteTecon.UserDeviceOutputState
Imports CyteTecon.UserExtBoardCommandList
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InputStatusClass entries built by ShowInputDeviceList; each call replaces the list, which
    ''' then becomes the input grid's data source.
    ''' </summary>
    Dim InputDeviceMonitoringList As ArrayList
    ''' <summary>
    ''' Number of entries in InputDeviceMonitoringList after the last load, taken after both queries
    ''' have run.
    ''' </summary>
    Dim InputDeviceStatusListCount As Integer

    'Messages
    Dim msg1501, msg1502 As String
    ''' <summary>
    ''' msg1501 and msg1502 confirm clicks on relay cells showing itm0160 and itm0161. msg1505
    ''' confirms a click on an empty arm cell, and msg1506 a click on an itm0201 arm cell.
    ''' </summary>
    Dim msg1505, msg1506 As String

    'ItemStrings
    Dim itm0200 As String
    ''' <summary>
    ''' Display texts for input type codes 0 to 7, in order; ShowInputDeviceList swaps each row's
    ''' numeric code for one of these.
    ''' </summary>
    Dim itm0031, itm0032, itm0033, itm0034, itm0035, itm0036, itm0037, itm0038 As String

    ''' <summary>
    ''' Acts on a single click in the relay or arm column, choosing the command from the text the
    ''' cell currently shows. Any exception, including one from the upload, is swallowed silently.
    ''' </summary>
    Private Sub gvDoorStatus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gvDoorStatus.Click
        Try
            Dim View As GridView = sender
            ' The clicked cell is taken from the view's focus, so the column and row are whatever
            ' the click just focused.
            Dim CurrentColumn As String = View.FocusedColumn.FieldName

            If CurrentColumn = "DoorRelayStatus" Then
                ' The decision rests on display text, so a cell showing anything other than
                ' itm0160 or itm0161 matches no case and the click does nothing.
                Dim sDoorStatus As String = View.GetRowCellDisplayText(View.FocusedRowHandle, View.Columns("DoorRelayStatus"))
                Select Case sDoorStatus
                    Case itm0160
                        If MsgBox(msg1501, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        ' Sends the same arguments as btDoorUnlock_Click, so confirming on an
                        ' itm0160 cell acts like the unlock button.
                        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", "1", "65535", "", "", True)
                    Case itm0161
                        If MsgBox(msg1502, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        ' Sends the same arguments as btDoorLock_Click.
                        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", "0", "", "", "", True)
                End Select

            ElseIf CurrentColumn = "DoorArmStatus" Then
                Dim sDoorArmStatus As String = View.GetRowCellDisplayText(View.FocusedRowHandle, View.Columns("DoorArmStatus"))
                Select Case sDoorArmStatus
                    ' An armed cell (itm0201) sends "1", the same value as btDoorDisarm_Click. An
                    ' empty cell sends "0", like btDoorArm_Click. Any other arm text sends
                    ' nothing.
                    Case itm0201
                        If MsgBox(msg1506, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", "1")
                    Case ""
                        If MsgBox(msg1505, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", "0")
                End Select

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub gvDoorStatus_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles gvDoorStatus.RowStyle
        Try
            Dim View As GridView = sender

            ' Group rows and other non-data rows have negative handles in a DevExpress grid, so
            ' only real data rows are coloured.
            If e.RowHandle >= 0 Then
                Dim sDcStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorContactStatus"))
                Dim sRelayStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorRelayStatus"))
                Dim sDoorArmStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorArmStatus"))

                ' The status cells are coloured per cell in gvDoorStatus_RowCellStyle. Besides its
                ' cell, itmucom2 turns the whole row red on white.
                If sRelayStatus = itmucom2 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.BackColor = Color.White
                End If

                ' These two whole-row overrides run after the itmucom2 row colours on purpose, so
                ' they win; gvDoorStatus_RowCellStyle resets every status cell's text to the title
                ' colour on these rows so it stays readable on the red row. The first fires when
                ' the door is armed, the contact is not itm0150 and the relay is not itm0160.
                If sDoorArmStatus = itm0201 And sDcStatus <> itm0150 And sRelayStatus <> itm0160 Then  'Door Arm
                    e.Appearance.BackColor = Color.Red
                End If
                ' The second override fires when the contact shows itm0151 while the relay shows
                ' itm0160.
                If sDcStatus = itm0151 And sRelayStatus = itm0160 Then
                    e.Appearance.BackColor = Color.Red
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Colours each of the three status cells by its own text. It then repeats the two red-row
    ''' conditions from gvDoorStatus_RowStyle so the cell text stays readable on those rows.
    ''' </summary>
    Private Sub gvDoorStatus_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles gvDoorStatus.RowCellStyle
        Try
            Dim View As GridView = sender

            ' Other columns are left alone and keep whatever gvDoorStatus_RowStyle set for the
            ' row.
            If e.RowHandle >= 0 And (e.Column.FieldName = "DoorContactStatus" Or e.Column.FieldName = "DoorRelayStatus" Or e.Column.FieldName = "DoorArmStatus") Then
                Dim sDcStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorContactStatus"))
                Dim sRelayStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorRelayStatus"))
                Dim sDoorArmStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorArmStatus"))

                ' Every inner Select ends in Case Else with the title colours, so an unknown or
                ' blank text looks like the normal state.
                Select Case e.Column.FieldName
                    Case "DoorContactStatus"
                        'Set DoorContactStatus Color
                        Select Case sDcStatus
                            Case itm0150
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itm0151
                                e.Appearance.ForeColor = Color.Red
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itm0152
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = Color.Red
                            Case itm0153
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = Color.Red
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                    Case "DoorRelayStatus"
                        'Set DoorRelayStatus(Output) Color
                        Select Case sRelayStatus
                            Case itm0160
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itm0161
                                e.Appearance.ForeColor = Color.Red
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itmucom1
                                e.Appearance.ForeColor = Color.DodgerBlue
                                e.Appearance.BackColor = Color.White
                            Case itmucom2
                                e.Appearance.ForeColor = Color.Red
                                e.Appearance.BackColor = Color.White
                            ' The relay text is matched against the literal "Err" here, not
                            ' against an item string.
                            Case "Err"
                                e.Appearance.ForeColor = Color.Red
                                e.Appearance.BackColor = Color.White
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                    Case "DoorArmStatus"
                        'Set DoorArmStatus Color
                        Select Case sDoorArmStatus
                            Case itm0201
                                e.Appearance.ForeColor = Color.Orange
                                e.Appearance.BackColor = Color.White
                            ' itm0200 and Case Else give the same colours; only itm0201 stands
                            ' out, in orange.
                            Case itm0200
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                End Select

                ' On a row that gvDoorStatus_RowStyle paints red, the status cells' text falls
                ' back to the title colour so it stays readable on the red row.
                If (sDoorArmStatus = itm0201 And sDcStatus <> itm0150 And sRelayStatus <> itm0160) Or _
                    (sDcStatus = itm0151 And sRelayStatus = itm0160) Then
                    e.Appearance.ForeColor = lbViewTitle.ForeColor
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "Output Operation"
    ''' <summary>
    ''' Each button sends one fixed command to gvDoorStatus through
    ''' UploadOutputOperationCommandToDevice. None of them asks for confirmation, unlike the cell
    ''' clicks.
    ''' </summary>
    Private Sub btDoorUnlock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorUnlock.Click
        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", "1", "65535", "", "", True)
    End Sub

    ''' <summary>
    ''' The three unlock buttons differ only in the fourth argument: 65535 here and in
    ''' btDoorUnlock_Click, 50 here, and 600 in btDoorUnlock1Min_Click.
    ''' </summary>
    Private Sub btDoorUnlock5Sec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorUnlock5Sec.Click
        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", "1", "50", "", "", True)
    End Sub

    Private Sub btDoorUnlock1Min_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorUnlock1Min.Click
        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", "1", "600", "", "", True)
    End Sub

    Private Sub btDoorLock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorLock.Click
        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", "0", "", "", "", True)
    End Sub

    Private Sub btDoorLockNormal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorModeNormal.Click
        ' Normal mode sends OUTPUT_MODE with "0" and "0". Closure mode sends "2" with an empty
        ' fourth argument.
        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_MODE", "0", "0", "", "", True)
    End Sub

    Private Sub btDoorLockClosure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorModeClosure.Click
        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_MODE", "2", "", "", "", True)
    End Sub

    Private Sub btDoorArm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorArm.Click
        ' Arm sends "0" and disarm sends "1", the same codes the arm-cell click uses for empty and
        ' itm0201 cells.
        UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", "0")
    End Sub

    Private Sub btDoorDisarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDoorDisarm.Click
        UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", "1")
    End Sub

#End Region

#Region "Initial Setup"

    ''' <summary>
    ''' Rebuilds the input monitoring list from two queries and binds it to gvInputStatus.
    ''' Main-board inputs come first and expansion-board inputs follow, each group sorted by its own
    ''' ORDER BY.
    ''' </summary>
    Private Sub ShowInputDeviceList()
        ' A fresh list on each call keeps a reload from adding entries on top of the previous
        ' ones.
        InputDeviceMonitoringList = New ArrayList

        Dim sSQL As String = "SELECT System_Device_Input.*"
        ' The outer join plus the IS NULL tests keep only inputs with no door row using them as
        ' DoorContact or DoorExit. An input whose InputStatusType is not '0' never joins, so it is
        ' listed even if a door names it.
        sSQL += " FROM System_Device_Input LEFT OUTER JOIN System_Device_Door ON "
        sSQL += " (System_Device_Input.SystemWorkID = System_Device_Door.SystemWorkID AND System_Device_Input.DeviceID = System_Device_Door.DeviceID AND "
        sSQL += " System_Device_Input.InputID = System_Device_Door.DoorContact And System_Device_Input.InputStatusType = '0')"
        sSQL += " OR (System_Device_Input.SystemWorkID = System_Device_Door.SystemWorkID AND System_Device_Input.DeviceID = System_Device_Door.DeviceID AND "
        sSQL += " System_Device_Input.InputID = System_Device_Door.DoorExit And System_Device_Input.InputStatusType = '0')"
        sSQL += " WHERE (System_Device_Door.SystemWorkID IS NULL) AND (System_Device_Door.DeviceID IS NULL) AND (System_Device_Door.DoorContact IS NULL) AND (System_Device_Input.InputEnable = '1')"
        sSQL += " ORDER BY InputLocationArea, InputLocationFloor, InputType, InputName"

        ' If the reader comes back Nothing, this block is skipped and only the expansion-board
        ' inputs are loaded.
        Dim drData As OleDb.OleDbDataReader = cmdExcuteReader(sSQL)

        If Not drData Is Nothing Then
            Dim strSystemWorkID As String
            Dim DeviceID As String
            Dim InputID As String
            Dim InputLocationArea As String
            Dim InputLocationFloor As String
            Dim InputStatusType As String
            Dim InputOPType As String
            Dim InputName As String
            Dim InputType As String
            Dim InputStatData As String

            Try
            While drData.Read
                strSystemWorkID = drData("SystemWorkID").ToString
                DeviceID = drData("DeviceID").ToString
                InputID = drData("InputID").ToString
                InputStatusType = drData("InputStatusType").ToString
                InputOPType = drData("InputOPType").ToString
                InputName = drData("InputName").ToString
                InputLocationArea = drData("InputLocationArea").ToString
                InputLocationFloor = drData("InputLocationFloor").ToString
                InputType = drData("InputType").ToString
                ' The code string is compared with integers, so "0" to "7" select itm0031 to
                ' itm0038. For example, "3" gives itm0034, and any other numeric code falls back
                ' to itm0031.
                Select Case InputType
                    Case 0
                        InputType = itm0031
                    Case 1
                        InputType = itm0032
                    Case 2
                        InputType = itm0033
                    Case 3
                        InputType = itm0034
                    Case 4
                        InputType = itm0035
                    Case 5
                        InputType = itm0036
                    Case 6
                        InputType = itm0037
                    Case 7
                        InputType = itm0038
                    Case Else
                        InputType = itm0031
                End Select

                InputStatData = ""

                ' When the first authority entry is "ALL", every row is kept. Otherwise a row is
                ' kept when an entry equals area, " || " and floor joined together; area "B1" and
                ' floor "2F" match the entry "B1 || 2F".
                If gUserAuthAreaList(0) = "ALL" Then
                    InputDeviceMonitoringList.Add(New InputStatusClass(strSystemWorkID, DeviceID, "", "", InputID, InputStatusType, InputOPType, InputName, InputLocationArea, InputLocationFloor, InputType, InputStatData))
                Else
                    For i = 0 To gUserAuthAreaList.Count - 1
                        If gUserAuthAreaList(i) = (InputLocationArea & " || " & InputLocationFloor) Then
                            InputDeviceMonitoringList.Add(New InputStatusClass(strSystemWorkID, DeviceID, "", "", InputID, InputStatusType, InputOPType, InputName, InputLocationArea, InputLocationFloor, InputType, InputStatData))
                        End If
                    Next
                End If
            End While
            Finally
                ' Closing in Finally releases the reader even if a row fails to convert, before
                ' the same variable is reused for the next query.
                drData.Close()
            End Try

        End If

        ' Expansion-board inputs are filtered only on InputEnable; no door exclusion is applied to
        ' them.
        sSQL = "SELECT *"
        sSQL += " FROM System_Device_Input_Exp"
        sSQL += " WHERE System_Device_Input_Exp.InputEnable = '1'"
        sSQL += " ORDER BY InputLocationArea, InputLocationFloor, InputType, InputName"

        drData = cmdExcuteReader(sSQL)

        If Not drData Is Nothing Then
            Dim strSystemWorkID As String
            Dim DeviceID As String
            Dim ExpBoardType As String
            Dim ExpBoardIndex As String
            Dim InputID As String
            Dim InputLocationArea As String
            Dim InputLocationFloor As String
            Dim InputStatusType As String
            Dim InputOPType As String
            Dim InputName As String
            Dim InputType As String
            Dim InputStatData As String

            Try
            While drData.Read
                strSystemWorkID = drData("SystemWorkID").ToString
                DeviceID = drData("DeviceID").ToString
                ' Only these rows carry a board type and index; main-board entries get empty
                ' strings for both.
                ExpBoardType = drData("ExpBoardType").ToString
                ExpBoardIndex = drData("ExpBoardIndex").ToString
                InputID = drData("InputID").ToString
                InputStatusType = drData("InputStatusType").ToString
                InputOPType = drData("InputOPType").ToString
                InputName = drData("InputName").ToString
                InputLocationArea = drData("InputLocationArea").ToString
                InputLocationFloor = drData("InputLocationFloor").ToString
                InputType = drData("InputType").ToString
                Select Case InputType
                    Case 0
                        InputType = itm0031
                    Case 1
                        InputType = itm0032
                    Case 2
                        InputType = itm0033
                    Case 3
                        InputType = itm0034
                    Case 4
                        InputType = itm0035
                    Case 5
                        InputType = itm0036
                    Case 6
                        InputType = itm0037
                    Case 7
                        InputType = itm0038
                    Case Else
                        InputType = itm0031
                End Select

                InputStatData = ""

                If gUserAuthAreaList(0) = "ALL" Then
                    InputDeviceMonitoringList.Add(New InputStatusClass(strSystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, InputID, InputStatusType, InputOPType, InputName, InputLocationArea, InputLocationFloor, InputType, InputStatData))
                Else
                    For i = 0 To gUserAuthAreaList.Count - 1
                        If gUserAuthAreaList(i) = (InputLocationArea & " || " & InputLocationFloor) Then
                            InputDeviceMonitoringList.Add(New InputStatusClass(strSystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, InputID, InputStatusType, InputOPType, InputName, InputLocationArea, InputLocationFloor, InputType, InputStatData))
                        End If
                    Next
                End If
            End While
            Finally
                drData.Close()
            End Try

        End If

        ' The grid is bound even when both readers were Nothing, in which case it shows an empty
        ' list.
        setInputDeviceStatusGridDataSource(InputDeviceMonitoringList)
        InputDeviceStatusListCount = InputDeviceMonitoringList.Count

        drData = Nothing

        Try
            ' A missing or unreadable layout file is ignored. Because all three calls share one
            ' Try, a failed restore also skips expanding the groups and clearing the find text.
            gvInputStatus.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\IxnoRio_grdInputStatus.xml")
            gvInputStatus.ExpandAllGroups()
            gvInputStatus.FindFilterText = ""
        Catch

        End Try
    End Sub
#End Region

End Class
