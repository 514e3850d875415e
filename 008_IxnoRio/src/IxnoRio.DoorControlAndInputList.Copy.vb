' Door-status and input-list handlers of the IxnoRio form. Clicks on the door grid's relay and arm
' cells, and the door buttons, pass a fixed command name and fixed values to
' UploadOutputOperationCommandToDevice or UploadArmDisarmCommandToDevice, always with
' gvDoorStatus. The two style handlers colour door rows and status cells from the display text of
' three status columns. Both use the same red-row rule, so RowCellStyle can adjust text on rows
' that RowStyle paints. ShowInputDeviceList rebuilds InputDeviceMonitoringList from two queries,
' filters it by the user's authorised area list, binds it to the input grid and restores that
' grid's saved layout.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports CyteTecon.UserAdministrativeAuthority
Imports System.Drawing.Color
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports CyteTecon.DatabaseHelper
Imports CyteTecon
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports System.Threading.AutoResetEvent
Imports System.Threading.ThreadPool
Imports System.Threading.Thread
Imports System.Threading.WaitHandle
Imports DevExpress.XtraGrid.Columns

Imports DevExpress.XtraEditors.Controls

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Acts on the focused cell of the door grid. Only the relay and arm columns trigger anything,
    ''' and the cell's display text chooses the command. Each command needs a Yes answer first; No
    ''' leaves without sending. Display texts that match no Case do nothing. Any exception is
    ''' swallowed, so a failed send shows no error here.
    ''' </summary>
    Private Sub gvDoorStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim gv As GridView = CType(sender, GridView)
            Dim curColumn As String = gv.FocusedColumn.FieldName


            If curColumn = "DoorRelayStatus" Then
                ' The Case labels are compared with the grid's display text, not the stored value,
                ' so they must match the displayed strings exactly.
                Dim edittext As String = gv.GetRowCellDisplayText(gv.FocusedRowHandle, gv.Columns("DoorRelayStatus"))
                Select Case edittext
                    Case itm0160
                        Dim result As MsgBoxResult = MsgBox(msg1501, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")
                        If (result = MsgBoxResult.No) Then
                            Exit Sub
                        End If

                        ' Same command and arguments as btDoorUnlock: state 1 with "65535".
                        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", 1, "65535", "", "", True)
                    Case itm0161
                        Dim result As MsgBoxResult = MsgBox(msg1502, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")
                        If (result = MsgBoxResult.No) Then
                            Exit Sub
                        End If

                        ' Same as btDoorLock: state 0 with empty parameter strings.
                        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", 0, "", "", "", True)
                End Select
            ElseIf curColumn = "DoorArmStatus" Then
                Dim edittext As String = gv.GetRowCellDisplayText(gv.FocusedRowHandle, gv.Columns("DoorArmStatus"))
                Select Case edittext
                    Case itm0201
                        Dim result As MsgBoxResult = MsgBox(msg1506, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")
                        If (result = MsgBoxResult.No) Then
                            Exit Sub
                        End If

                        ' Sends 1, the value btDoorDisarm sends.
                        Call UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", 1)
                    ' An empty arm cell sends 0, the value btDoorArm sends.
                    Case ""
                        Dim result As MsgBoxResult = MsgBox(msg1505, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")
                        If (result = MsgBoxResult.No) Then
                            Exit Sub
                        End If

                        Call UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", 0)
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row-level colouring for the door grid; row handles below zero, such as group rows, are
    ''' skipped. The checks run in order and later ones overwrite BackColor. A row that matches both
    ''' the itmucom2 test and a red test ends with red text on a red back.
    ''' </summary>
    Private Sub gvDoorStatus_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            Dim gv As GridView = CType(sender, GridView)
            Dim v1, v2, v3 As String

            If e.RowHandle >= 0 Then

                v2 = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("DoorContactStatus"))
                v3 = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("DoorRelayStatus"))
                v1 = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("DoorArmStatus"))
                ' The status cells are styled per cell in gvDoorStatus_RowCellStyle. Only the
                ' itmucom2 relay state also colours the whole row.
                If v3 = itmucom2 Then
                    e.Appearance.ForeColor = Red
                    e.Appearance.BackColor = White
                End If
                'add special 20140422
                If v1 = itm0201 And v2 <> itm0150 And v3 <> itm0160 Then
                    e.Appearance.BackColor = Color.Red
                End If
                ' A second red case: contact itm0151 while the relay shows itm0160.
                If v2 = itm0151 And v3 = itm0160 Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Colours only the three status columns; other columns keep their default style. All three
    ''' values are read even when only one cell is painted, because the closing override depends on
    ''' their combination. The default colours come from lbViewTitle, so normal cells match the
    ''' title label.
    ''' </summary>
    Private Sub gvDoorStatus_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Try
            Dim gv As GridView = CType(sender, GridView)
            Dim v1, v2, v3 As String

            If e.RowHandle >= 0 And (e.Column.FieldName = "DoorContactStatus" Or e.Column.FieldName = "DoorRelayStatus" Or e.Column.FieldName = "DoorArmStatus") Then

                v2 = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("DoorContactStatus"))
                v3 = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("DoorRelayStatus"))
                v1 = gv.GetRowCellDisplayText(e.RowHandle, gv.Columns("DoorArmStatus"))
                ' Each column is coloured from its own value. Texts that match no label fall to
                ' Case Else and get the title colours.
                Select Case e.Column.FieldName
                    Case "DoorContactStatus"
                        Select Case v2
                            Case itm0150 'normal
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itm0151 'open
                                e.Appearance.ForeColor = Red
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itm0152 'alarm
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = Red
                            Case itm0153 'short
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = Red
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                    Case "DoorRelayStatus"
                        Select Case v3
                            Case itm0160
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itm0161
                                e.Appearance.ForeColor = Red
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case itmucom1
                                e.Appearance.ForeColor = DodgerBlue
                                e.Appearance.BackColor = White
                            Case itmucom2
                                e.Appearance.ForeColor = Red
                                e.Appearance.BackColor = White
                            ' "Err" is a literal display text, while the other labels come from
                            ' item variables.
                            Case "Err"
                                e.Appearance.ForeColor = Red
                                e.Appearance.BackColor = White
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                    Case "DoorArmStatus"
                        Select Case v1
                            Case itm0201
                                e.Appearance.ForeColor = Orange
                                e.Appearance.BackColor = White
                            Case itm0200
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                End Select
                'add special 20140422: on a row that RowStyle paints red, the text falls back to
                'the title colour.
                If (v1 = itm0201 And v2 <> itm0150 And v3 <> itm0160) Or (v2 = itm0151 And v3 = itm0160) Then
                    e.Appearance.ForeColor = lbViewTitle.ForeColor
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The three unlock buttons send the same OUTPUT_CONTROL state 1 and differ only in the fourth
    ''' argument: "65535" here, "50" and "600" in the next two.
    ''' </summary>
    Private Sub btDoorUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorUnlock.Click
        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", 1, "65535", "", "", True)
    End Sub
    Private Sub btDoorUnlock5Sec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorUnlock5Sec.Click
        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", 1, "50", "", "", True)
    End Sub
    Private Sub btDoorUnlock1Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorUnlock1Min.Click
        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", 1, "600", "", "", True)
    End Sub
    ''' <summary>
    ''' Lock sends state 0 with an empty fourth argument.
    ''' </summary>
    Private Sub btDoorLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorLock.Click
        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", 0, "", "", "", True)
    End Sub

    ''' <summary>
    ''' The handler is named for a lock but handles btDoorModeNormal. It sends OUTPUT_MODE with 0
    ''' and "0"; the closure button sends 2 and an empty string.
    ''' </summary>
    Private Sub btDoorLockNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorModeNormal.Click
        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_MODE", 0, "0", "", "", True)
    End Sub

    Private Sub btDoorLockClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorModeClosure.Click
        Call UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_MODE", 2, "", "", "", True)
    End Sub


    ''' <summary>
    ''' With "RDD4", arm sends 0 and disarm sends 1; the grid click handler uses these same values.
    ''' </summary>
    Private Sub btDoorArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorArm.Click
        Call UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", 0)
    End Sub

    Private Sub btDoorDisarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDoorDisarm.Click
        Call UploadArmDisarmCommandToDevice(gvDoorStatus, "RDD4", 1)
    End Sub

    ''' <summary>
    ''' Rebuilds the input monitoring list from scratch. A new ArrayList replaces the old one, rows
    ''' from the plain input table are added first, then rows from the expansion-board table. The
    ''' combined list is bound to gvInputStatus. If a query's reader comes back Nothing, that table
    ''' is skipped, so the list can hold both tables, one or none.
    ''' </summary>
    Private Sub ShowInputDeviceList()

        InputDeviceMonitoringList = New ArrayList
        Dim sDeviceID, sExpBoardType, sExpBoardIndex, sInputID, sInputType, sSysID, sInputStatusType, sInputOPType, sInputName, sLocationArea, sLocationFloor, sStatus As String
        ' The left join matches an input to a door when it is that door's DoorContact or DoorExit
        ' and its InputStatusType is '0'. The WHERE keeps only unmatched rows, so those inputs are
        ' left out, and only inputs with InputEnable '1' remain. Inputs with any other status type
        ' stay in the list even when wired to a door.
        Dim sqlInputParameter As String =
            "SELECT System_Device_Input.*" &
            " FROM System_Device_Input LEFT OUTER JOIN System_Device_Door ON " &
            " (System_Device_Input.SystemWorkID = System_Device_Door.SystemWorkID AND System_Device_Input.DeviceID = System_Device_Door.DeviceID AND " &
            " System_Device_Input.InputID = System_Device_Door.DoorContact And System_Device_Input.InputStatusType = '0')" &
            " OR (System_Device_Input.SystemWorkID = System_Device_Door.SystemWorkID AND System_Device_Input.DeviceID = System_Device_Door.DeviceID AND " &
            " System_Device_Input.InputID = System_Device_Door.DoorExit And System_Device_Input.InputStatusType = '0')" &
            " WHERE (System_Device_Door.SystemWorkID IS NULL) AND (System_Device_Door.DeviceID IS NULL) AND (System_Device_Door.DoorContact IS NULL) AND (System_Device_Input.InputEnable = '1')" &
            " ORDER BY InputLocationArea, InputLocationFloor, InputType, InputName"

        Dim tmpDataReader As OleDbDataReader = cmdExcuteReader(sqlInputParameter)
        If Not tmpDataReader Is Nothing Then
            ' Try/Finally closes the reader even when reading or adding a row throws; the
            ' exception still leaves this method.
            Try
            While tmpDataReader.Read

                sSysID = tmpDataReader("SystemWorkID").ToString()
                sDeviceID = tmpDataReader("DeviceID").ToString()
                sInputID = tmpDataReader("InputID").ToString()
                sInputStatusType = tmpDataReader("InputStatusType").ToString()
                sInputOPType = tmpDataReader("InputOPType").ToString()
                sInputName = tmpDataReader("InputName").ToString()
                sLocationArea = tmpDataReader("InputLocationArea").ToString()
                sLocationFloor = tmpDataReader("InputLocationFloor").ToString()
                sInputType = tmpDataReader("InputType").ToString()

                ' The stored type is compared numerically with 0 to 7 and replaced by an item
                ' text. Any other number falls back to itm0031, the same text as type 0.
                Select Case sInputType
                    Case 0
                        sInputType = itm0031
                    Case 1
                        sInputType = itm0032
                    Case 2
                        sInputType = itm0033
                    Case 3
                        sInputType = itm0034
                    Case 4
                        sInputType = itm0035
                    Case 5
                        sInputType = itm0036
                    Case 6
                        sInputType = itm0037
                    Case 7
                        sInputType = itm0038
                    Case Else
                        sInputType = itm0031
                End Select

                ' Every entry starts with an empty status.
                sStatus = ""

                ' If the first entry is "ALL", every row is added. Otherwise a row is added once
                ' for each entry equal to "area || floor". For area "A" and floor "2" the entry
                ' must be exactly "A || 2", and a duplicated entry adds the input twice.
                If gUserAuthAreaList(0) = "ALL" Then
                    ' Plain inputs have no expansion board, so both board fields are empty
                    ' strings.
                    InputDeviceMonitoringList.Add(New InputStatusClass(sSysID, sDeviceID, "", "", sInputID, sInputStatusType, sInputOPType, sInputName, sLocationArea, sLocationFloor, sInputType, sStatus))
                Else
                    For i As Integer = 0 To gUserAuthAreaList.Count - 1
                        If gUserAuthAreaList(i) = sLocationArea & " || " & sLocationFloor Then
                            InputDeviceMonitoringList.Add(New InputStatusClass(sSysID, sDeviceID, "", "", sInputID, sInputStatusType, sInputOPType, sInputName, sLocationArea, sLocationFloor, sInputType, sStatus))
                        End If
                    Next
                End If
            End While
            Finally
            tmpDataReader.Close()
            End Try
        End If

        ' Expansion-board inputs are filtered only on InputEnable, with no door exclusion. The
        ' combined list is never re-sorted, so each table's block is ordered on its own by area,
        ' floor, type and name.
        sqlInputParameter =
           "SELECT *" &
           " FROM System_Device_Input_Exp" &
           " WHERE System_Device_Input_Exp.InputEnable = '1'" &
           " ORDER BY InputLocationArea, InputLocationFloor, InputType, InputName"

        tmpDataReader = cmdExcuteReader(sqlInputParameter)
        If Not tmpDataReader Is Nothing Then
            Try
            While tmpDataReader.Read

                sSysID = tmpDataReader("SystemWorkID").ToString()
                sDeviceID = tmpDataReader("DeviceID").ToString()
                sExpBoardType = tmpDataReader("ExpBoardType").ToString()
                sExpBoardIndex = tmpDataReader("ExpBoardIndex").ToString()
                sInputID = tmpDataReader("InputID").ToString()
                sInputStatusType = tmpDataReader("InputStatusType").ToString()
                sInputOPType = tmpDataReader("InputOPType").ToString()
                sInputName = tmpDataReader("InputName").ToString()
                sLocationArea = tmpDataReader("InputLocationArea").ToString()
                sLocationFloor = tmpDataReader("InputLocationFloor").ToString()
                sInputType = tmpDataReader("InputType").ToString()

                Select Case sInputType
                    Case 0
                        sInputType = itm0031
                    Case 1
                        sInputType = itm0032
                    Case 2
                        sInputType = itm0033
                    Case 3
                        sInputType = itm0034
                    Case 4
                        sInputType = itm0035
                    Case 5
                        sInputType = itm0036
                    Case 6
                        sInputType = itm0037
                    Case 7
                        sInputType = itm0038
                    Case Else
                        sInputType = itm0031
                End Select

                sStatus = ""

                If gUserAuthAreaList(0) = "ALL" Then
                    ' Same type mapping and area filter as the first table, but the board type and
                    ' index go into the entry.
                    InputDeviceMonitoringList.Add(New InputStatusClass(sSysID, sDeviceID, sExpBoardType, sExpBoardIndex, sInputID, sInputStatusType, sInputOPType, sInputName, sLocationArea, sLocationFloor, sInputType, sStatus))
                Else
                    For i As Integer = 0 To gUserAuthAreaList.Count - 1
                        If gUserAuthAreaList(i) = sLocationArea & " || " & sLocationFloor Then
                            InputDeviceMonitoringList.Add(New InputStatusClass(sSysID, sDeviceID, sExpBoardType, sExpBoardIndex, sInputID, sInputStatusType, sInputOPType, sInputName, sLocationArea, sLocationFloor, sInputType, sStatus))
                        End If
                    Next
                End If
            End While
            Finally
            tmpDataReader.Close()
            End Try
        End If

        ' The count is taken from the finished list after binding; it covers both tables and any
        ' duplicate entries.
        setInputDeviceStatusGridDataSource(InputDeviceMonitoringList)

        InputDeviceStatusListCount = InputDeviceMonitoringList.Count

        tmpDataReader = Nothing
        ' All three steps share one Try. If the saved layout file is missing or cannot be read,
        ' the groups are not expanded and the find filter is not cleared, and the error is dropped
        ' silently.
        Try
            gvInputStatus.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\IxnoRio_grdInputStatus.xml")
            gvInputStatus.ExpandAllGroups()
            gvInputStatus.FindFilterText = ""
        Catch

        End Try
    End Sub
End Class
