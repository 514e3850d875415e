' Fills and refreshes two monitoring grids on the form: an input grid whose rows are bound from a
' list and then updated in place from device status strings, and an output list read from two
' database tables. setInputDeviceStatusGridDataSource must bind the input rows first.
' DisplayInputStatus handles main-board inputs and DisplayExpansionInputStatus handles
' expansion-board inputs; each writes one of the itm status texts into the InputStatus cell of the
' matching rows. The RowStyle handler colours rows by that same text, and the click handler uses
' it to choose a confirmation and command, so the cell text is the state these handlers share.
' ShowOutputDeviceList rebuilds the output list, filters it by the user's authorised area and
' floor, and hands it to the output grid.
#Region "Import Library"

Imports System.Drawing
Imports System.Data.OleDb
Imports System.Windows.Forms

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Imports CyteTecon

#End Region


Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variable"

    ''' <summary>
    ''' Replaced with a new list on each ShowOutputDeviceList call, so rows from an earlier call
    ''' never carry over.
    ''' </summary>
    Private OutputDeviceMonitoringList As ArrayList
    ''' <summary>
    ''' Number of output rows bound in the last ShowOutputDeviceList call, taken after the authority
    ''' filter.
    ''' </summary>
    Private OutputDeviceStatusListCount As Integer

    ' Const for Verification
    Private msg1601 As String
    ''' <summary>
    ''' msg1601 and msg1602 are the confirmation prompts in gvInputStatus_Click. msg1601 is shown
    ''' when the cell holds itm0259, and msg1602 in every other case.
    ''' </summary>
    Private msg1602 As String
    ''' <summary>
    ''' Declared with upper bound 4, so it holds five captions, used for grid columns 7 to 11.
    ''' </summary>
    Private grdColInputStatus(4) As String

    ' Const for Port status
    Private itm0250, itm0251, itm0252, itm0253, itm0259 As String
    ' Const for Output type
    Private itm0051, itm0052, itm0053 As String
    ' Const for logic name
    Private itmucim0 As String

#End Region

#Region "DisplayDeviceDataBase"

#Region "InputDeviceStatus"

    ''' <summary>
    ''' Binds the list and then configures columns purely by position, so the grid must already have
    ''' at least 12 columns in this order. Columns 0 to 6 carry the key fields that the Display
    ''' methods and the click handler read by field name; they stay bound but hidden. Only columns 7
    ''' to 11 get localised captions.
    ''' </summary>
    Private Sub setInputDeviceStatusGridDataSource(ByVal DataSource As ArrayList)
        With gvInputStatus
            .BeginUpdate()
            Me.grdInputStatus.DataSource = DataSource
            .Columns(0).FieldName = "SystemWorkID"
            .Columns(1).FieldName = "DeviceID"
            .Columns(2).FieldName = "ExpBoardType"
            .Columns(3).FieldName = "ExpBoardIndex"
            .Columns(4).FieldName = "InputID"
            .Columns(5).FieldName = "InputStatusType"
            .Columns(6).FieldName = "InputOPType"
            .Columns(7).FieldName = "InputLocationArea"
            .Columns(8).FieldName = "InputLocationFloor"
            .Columns(9).FieldName = "InputName"
            .Columns(10).FieldName = "InputType"
            .Columns(11).FieldName = "InputStatus"

            ' Captions come from grdColInputStatus, so that array must be filled before this runs
            ' or the visible headers stay empty.
            .Columns(7).Caption = grdColInputStatus(0)
            .Columns(8).Caption = grdColInputStatus(1)
            .Columns(9).Caption = grdColInputStatus(2)
            .Columns(10).Caption = grdColInputStatus(3)
            .Columns(11).Caption = grdColInputStatus(4)
            .Columns(0).Caption = "SystemWorkID"
            .Columns(1).Caption = "DeviceID"
            .Columns(2).Caption = "ExpBoardType"
            .Columns(3).Caption = "ExpBoardIndex"
            .Columns(4).Caption = "InputID"
            .Columns(5).Caption = "InputStatusType"
            .Columns(6).Caption = "InputOPType"

            ' The hidden columns still supply values to GetRowCellValue, which is how rows are
            ' matched to incoming device status.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            ' Disable grid add and delete buttons.
            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            ' Disable grid editable.
            .OptionsBehavior.Editable = False
            ' Runs after the field names are set, so grouping and best-fit widths use the new
            ' bindings.
            .RefreshData()
            .ExpandAllGroups()
            .BestFitColumns()
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            ' Multi-select is enabled, but the click handler reads only the focused row.
            .OptionsSelection.MultiSelect = True
            .OptionsView.ShowGroupedColumns = True
            .Appearance.FocusedCell.ForeColor = Color.Yellow
            .Appearance.FocusedRow.ForeColor = Color.Yellow
            .Appearance.HideSelectionRow.ForeColor = Color.Yellow
            .Appearance.SelectedRow.ForeColor = Color.Yellow
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Updates the InputStatus cell of main-board rows for one device. paLog4Status must be 8 or 16
    ''' characters long and paLog2Status exactly 4; otherwise nothing happens. Each row's InputID,
    ''' counted from 1, selects a character from the string chosen by its InputStatusType. For
    ''' example, with type 0, InputID 3 and log4 "01230000", index 2 is '2', so the cell becomes
    ''' itm0252.
    ''' </summary>
    Private Sub DisplayInputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paLog4Status As String, ByVal paLog2Status As String)

        Dim SWholeID As Object
        Dim DevID As Object
        Dim ExpBDType As Object
        Dim ExpBDIndex As Object
        Dim InputIndex As Object ' 1 ~ 16 or 4
        Dim InputSWType As Object
        Dim InputStatus As Object

        Dim tmpInputStatus As String

        Dim StatusEventIndex As Integer

        Dim InputLog4Status() As Char
        Dim InputLog2Status() As Char

        ' The arrays are indexed directly with InputID - 1, so no per-row length check is made
        ' beyond the length test below.
        InputLog4Status = paLog4Status.ToCharArray
        InputLog2Status = paLog2Status.ToCharArray

        ' Length is compared with string literals; the comparison is numeric after conversion, so
        ' "8" matches a length of 8.
        If paLog4Status.Length = "8" Or paLog4Status.Length = "16" Then

            If paLog2Status.Length = "4" Then

                'Condition: SystitmCard whole ID and Device ID and Level 1
                'Level 1: Expansion Board Type ="" and Expansion Board Index =""
                'Level 2: Use Input type to distinguish.
                'Level 3: Use Input ID to get mapping character from the log4/2 Status

                Try
                    ' BeginUpdate and BeginDataUpdate batch all cell writes into one repaint and
                    ' one data refresh. Both catch paths end them again, so the grid is never left
                    ' locked.
                    gvInputStatus.BeginUpdate()
                    gvInputStatus.BeginDataUpdate()
                    ' Turning off the active filter lets the loop below reach every data row, not
                    ' only the rows the user's filter shows. The filter is turned back on
                    ' afterwards.
                    gvInputStatus.ActiveFilterEnabled = False
                    ' Loop indices are used as row handles. Writing cells inside a data update
                    ' does not re-sort the rows until EndDataUpdate, so the handles stay in order
                    ' during the loop.
                    For StatusEventIndex = 0 To gvInputStatus.DataRowCount - 1
                        gvInputStatus.ExpandMasterRow(StatusEventIndex, 0)

                        SWholeID = gvInputStatus.GetRowCellValue(StatusEventIndex, "SystemWorkID")
                        DevID = gvInputStatus.GetRowCellValue(StatusEventIndex, "DeviceID")
                        ExpBDType = gvInputStatus.GetRowCellValue(StatusEventIndex, "ExpBoardType")
                        ExpBDIndex = gvInputStatus.GetRowCellValue(StatusEventIndex, "ExpBoardIndex")
                        InputIndex = gvInputStatus.GetRowCellValue(StatusEventIndex, "InputID")
                        InputSWType = gvInputStatus.GetRowCellValue(StatusEventIndex, "InputStatusType")
                        InputStatus = gvInputStatus.GetRowCellValue(StatusEventIndex, "InputStatus")

                        ' Reset for each row, so a matching row with an unknown status character,
                        ' or with a type other than 0 or 1, has its cell cleared.
                        tmpInputStatus = ""

                        ' Empty board type and index mark a row as a main-board input; expansion
                        ' rows are left to DisplayExpansionInputStatus.
                        If SWholeID = paSystemWorkID And DevID = paDeviceID And ExpBDType = "" And ExpBDIndex = "" Then

                            'Condition: Same Event Device with STM
                            'Level3 for 4 Inputs
                            If InputSWType = 0 Then

                                ' Type 0 inputs accept codes 0 to 3 and 9.
                                Select Case InputLog4Status(CType(InputIndex, Integer) - 1)
                                    Case "0"
                                        tmpInputStatus = itm0250 '"Opened"
                                    Case "1"
                                        tmpInputStatus = itm0251 '"Closed"
                                    Case "2"
                                        tmpInputStatus = itm0252 '"Open Shorted"
                                    Case "3"
                                        tmpInputStatus = itm0253 '"Opened Shorted"
                                    Case "9" 'Uncertain status
                                        tmpInputStatus = itmucim0
                                    Case Else
                                        tmpInputStatus = ""
                                End Select

                            End If

                            'Level3 for 16 Inputs
                            If InputSWType = 1 Then

                                ' Type 1 inputs accept only 0, 1 and 9. For example, InputID 4
                                ' with log2 "1109" gives '9', which maps to itmucim0.
                                Select Case InputLog2Status(CType(InputIndex, Integer) - 1)
                                    Case "0"
                                        tmpInputStatus = itm0250 '"Opened"
                                    Case "1"
                                        tmpInputStatus = itm0251 '"Closed"
                                    Case "9" 'Uncertain status
                                        tmpInputStatus = itmucim0
                                    Case Else
                                        tmpInputStatus = ""
                                End Select

                            End If

                            ' Writing the text also drives the row colour, because
                            ' gvInputStatus_RowStyle compares this same text.
                            gvInputStatus.SetRowCellValue(StatusEventIndex, "InputStatus", tmpInputStatus)

                        End If

                    Next

                    gvInputStatus.ActiveFilterEnabled = True
                    gvInputStatus.EndDataUpdate()
                    gvInputStatus.EndUpdate()
                Catch ex As Exception
                    ' Any exception ends the whole pass, and rows after the failing one keep their
                    ' old status. An InputID beyond the status string length raises such an
                    ' exception.
                    gvInputStatus.ActiveFilterEnabled = True
                    gvInputStatus.EndDataUpdate()
                    gvInputStatus.EndUpdate()
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Updates the expansion-board rows that match all five keys, including the input status type.
    ''' Type "10" reads the status as a character per input with codes 0 to 3 and 9; type "20"
    ''' allows only 0, 1 and 9. For example, type "20", status "1090" and InputID 2 give '0', so the
    ''' cell becomes itm0250.
    ''' </summary>
    Private Sub DisplayExpansionInputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paExpBoardType As String, ByVal paExpBoardIndex As String, ByVal paInputStatusType As String, ByVal paLogInputStatus As String)

        Dim SWholeID As Object
        Dim DevID As Object
        Dim ExpBDType As Object
        Dim ExpBDIndex As Object
        Dim InputIndex As Object ' 1 ~ 16 or 4
        Dim InputSWType As Object
        Dim InputStatus As Object

        Dim tmpInputStatus As String

        Dim StatusEventIndex As Integer

        Dim InputLogStatus16Char() As Char
        Dim InputLogStatus4Char() As Char

        'Condition: SystitmCard whole ID and Device ID and Level 1
        'Level 1: Expansion Board Type ="" and Expansion Board Index =""
        'Level 2: Use Input type to distinguish.
        'Level 3: Use Input ID to get mapping character from the log4/2 Status

        Select Case paInputStatusType

            ' Only the array for the given type is filled. The other becomes empty, which is never
            ' indexed, because rows are filtered to this type before any lookup.
            Case "10"
                InputLogStatus16Char = paLogInputStatus.ToCharArray
                InputLogStatus4Char = CType("", Char())
            Case "20"
                InputLogStatus16Char = CType("", Char())
                InputLogStatus4Char = paLogInputStatus.ToCharArray
            ' Any other type code returns at once without touching the grid.
            Case Else
                Exit Sub

        End Select

        ' The length is not tied to the type, so a 4-character status for type "10" also passes
        ' this check.
        If paLogInputStatus.Length = "16" Or paLogInputStatus.Length = "4" Then

            Try
                gvInputStatus.BeginUpdate()
                gvInputStatus.BeginDataUpdate()
                ' Same batching and filter handling as in DisplayInputStatus, for the same
                ' reasons.
                gvInputStatus.ActiveFilterEnabled = False
                For StatusEventIndex = 0 To gvInputStatus.DataRowCount - 1
                    gvInputStatus.ExpandMasterRow(StatusEventIndex, 0)

                    SWholeID = gvInputStatus.GetRowCellValue(StatusEventIndex, "SystemWorkID")
                    DevID = gvInputStatus.GetRowCellValue(StatusEventIndex, "DeviceID")
                    ExpBDType = gvInputStatus.GetRowCellValue(StatusEventIndex, "ExpBoardType")
                    ExpBDIndex = gvInputStatus.GetRowCellValue(StatusEventIndex, "ExpBoardIndex")
                    InputIndex = gvInputStatus.GetRowCellValue(StatusEventIndex, "InputID")
                    InputSWType = gvInputStatus.GetRowCellValue(StatusEventIndex, "InputStatusType")
                    InputStatus = gvInputStatus.GetRowCellValue(StatusEventIndex, "InputStatus")

                    tmpInputStatus = ""

                    ' Every key must match, including the row's InputStatusType against the
                    ' parameter, so only one board's inputs of one type are changed per call.
                    If SWholeID = paSystemWorkID And DevID = paDeviceID And ExpBDType = paExpBoardType And ExpBDIndex = paExpBoardIndex And InputSWType = paInputStatusType Then

                        'Condition: Same Event Device with STM
                        'Level3 for 4 Inputs
                        If InputSWType = "10" Then

                            ' Reached only when the row type is "10", which is also the case that
                            ' filled InputLogStatus16Char.
                            Select Case InputLogStatus16Char(CType(InputIndex, Integer) - 1)
                                Case "0"
                                    tmpInputStatus = itm0250 '"Opened"
                                Case "1"
                                    tmpInputStatus = itm0251 '"Closed"
                                Case "2"
                                    tmpInputStatus = itm0252 '"Open Shorted"
                                Case "3"
                                    tmpInputStatus = itm0253 '"Opened Shorted"
                                Case "9" 'Uncertain status
                                    tmpInputStatus = itmucim0
                                Case Else
                                    tmpInputStatus = ""
                            End Select

                        Else
                            ' Any row reaching this branch has type "20", because the match above
                            ' requires the row type to equal paInputStatusType, which is "10" or
                            ' "20".
                            Select Case InputLogStatus4Char(CType(InputIndex, Integer) - 1)
                                Case "0"
                                    tmpInputStatus = itm0250 '"Opened"
                                Case "1"
                                    tmpInputStatus = itm0251 '"Closed"
                                Case "9" 'Uncertain status
                                    tmpInputStatus = itmucim0
                                Case Else
                                    tmpInputStatus = ""
                            End Select
                        End If

                        ' Cleared to an empty string when the character is not a known code.
                        gvInputStatus.SetRowCellValue(StatusEventIndex, "InputStatus", tmpInputStatus)

                    End If

                Next

                gvInputStatus.ActiveFilterEnabled = True
                gvInputStatus.EndDataUpdate()
                gvInputStatus.EndUpdate()
            Catch ex As Exception
                ' Restores the filter and ends both updates after a failure part-way through the
                ' loop, for example an InputID beyond the status length.
                gvInputStatus.ActiveFilterEnabled = True
                gvInputStatus.EndDataUpdate()
                gvInputStatus.EndUpdate()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Acts only when the focused column is InputStatus. A cell showing itm0259 sends mode "2"
    ''' after the msg1601 prompt; any other text sends mode "0" after msg1602. Answering No sends
    ''' nothing, and any exception is swallowed.
    ''' </summary>
    Private Sub gvInputStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvInputStatus.Click
        Dim tmpCurrentField As String
        Try
            With CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                tmpCurrentField = .FocusedColumn.FieldName
                ' FocusedColumn is used rather than a hit test, so the choice follows whichever
                ' cell the grid focused on the click.
                If tmpCurrentField = "InputStatus" Then
                    Dim tmpCellValue As String
                    Dim tmpMsgBoxResult As MsgBoxResult
                    ' The display text is compared, so the cell must hold exactly one of the itm
                    ' strings written by the Display methods.
                    tmpCellValue = .GetRowCellDisplayText(.FocusedRowHandle, .Columns.Item("InputStatus"))

                    Select Case tmpCellValue
                        Case itm0259
                            tmpMsgBoxResult = MsgBox(msg1601, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
                            If tmpMsgBoxResult = MsgBoxResult.No Then
                                Exit Sub
                            End If
                            ' The mode is passed as a string, "2" here and "0" in the other
                            ' branch, and sent for the grid's current rows.
                            Dim tmpOp As String = CType(2, String)
                            UploadInputModeCommandToDevice(gvInputStatus, tmpOp, True)
                        Case Else
                            tmpMsgBoxResult = MsgBox(msg1602, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
                            If tmpMsgBoxResult = MsgBoxResult.No Then
                                Exit Sub
                            End If
                            Dim tmpOp As String = CType(0, String)
                            UploadInputModeCommandToDevice(gvInputStatus, tmpOp, True)
                    End Select
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Colours each data row from its InputStatus text. itm0250 and unknown texts take the title
    ''' label's colours; itm0251 uses red text; itm0252 and itm0253 use a red background; itm0259
    ''' uses red on white.
    ''' </summary>
    Private Sub gvInputStatus_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvInputStatus.RowStyle
        Dim tmpCellValue As String
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView
        Try

            View = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Negative handles are group rows, which have no InputStatus cell of their own, so
            ' they keep the default look.
            If e.RowHandle >= 0 Then
                tmpCellValue = View.GetRowCellDisplayText(e.RowHandle, View.Columns.Item("InputStatus"))

                ' The match is on exact text, so a status text that equals none of these falls to
                ' the default colours.
                Select Case tmpCellValue
                    Case itm0250 'Normal
                        e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                    Case itm0251 'Short
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                    Case itm0252 'Open
                        e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                        e.Appearance.BackColor = Color.Red
                    Case itm0253 'Extension
                        e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                        e.Appearance.BackColor = Color.Red
                    Case itm0259 'Bypass
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Color.White
                    Case Else
                        e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "OutputDeviceList"

    ''' <summary>
    ''' Loads enabled outputs from the main and expansion tables into OutputDeviceMonitoringList and
    ''' binds it to the output grid. The main-table rows come first, then the expansion rows, each
    ''' ordered by area, floor, type and name. The saved grid layout is then restored.
    ''' </summary>
    Private Sub ShowOutputDeviceList()

        Dim tmpSQL As String

        Dim SystemCardWholeID As String
        Dim DeviceIDStr As String
        Dim ExpansionBoardType As String
        Dim ExpansionBoardIndex As String
        Dim OutputID As String
        Dim OutputName As String
        Dim OutputLocationArea As String
        Dim OutputLocationFloor As String
        Dim OutputType As String
        Dim OutputStatus As String

        ' A new list per call, so calling this again discards the previous contents.
        OutputDeviceMonitoringList = New ArrayList
        ' The left join with the IS NULL tests keeps only outputs that no door row uses as its
        ' relay. Outputs of type '1' and disabled outputs are also excluded.
        tmpSQL = "SELECT System_Device_Output.* "
        tmpSQL &= " FROM System_Device_Output LEFT OUTER JOIN System_Device_Door ON "
        tmpSQL &= " System_Device_Door.SystemWorkID = System_Device_Output.SystemWorkID AND "
        tmpSQL &= " System_Device_Door.DeviceID = System_Device_Output.DeviceID AND"
        tmpSQL &= " System_Device_Door.DoorRelay = System_Device_Output.OutputID"
        tmpSQL &= " WHERE  (System_Device_Door.DoorRelay IS NULL) AND (System_Device_Door.SystemWorkID IS NULL) AND (System_Device_Door.DeviceID IS NULL) AND "
        tmpSQL &= " (System_Device_Output.OutputEnable = '1') AND (System_Device_Output.OutputType <> '1')"
        tmpSQL &= " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        Dim objDataReader As OleDbDataReader
        ' A null reader skips this table, but the expansion query and the grid binding still run.
        objDataReader = DatabaseHelper.cmdExcuteReader(tmpSQL)

        If Not objDataReader Is Nothing Then

            Try
            ' The Finally closes the reader even when a row fails, but any such exception still
            ' leaves this method.
            Do While objDataReader.Read
                SystemCardWholeID = objDataReader("SystemWorkID").ToString
                DeviceIDStr = objDataReader("DeviceID").ToString
                OutputID = objDataReader("OutputID").ToString
                OutputName = objDataReader("OutputName").ToString
                OutputLocationArea = objDataReader("OutputLocationArea").ToString
                OutputLocationFloor = objDataReader("OutputLocationFloor").ToString
                OutputType = objDataReader("OutputType").ToString
                ' Type codes 0 to 2 become display texts; any other code is shown as itm0051.
                Select Case OutputType
                    Case CType(0, String)
                        OutputType = itm0051
                    Case CType(1, String)
                        OutputType = itm0052
                    Case CType(2, String)
                        OutputType = itm0053
                    Case Else
                        OutputType = itm0051
                End Select
                OutputStatus = ""

                'Check user authority here.
                If gUserAuthAreaList(0) = "ALL" Then
                    ' Main-board outputs get empty board type and index, the same convention that
                    ' marks main-board rows in the input grid. An "ALL" first entry skips the area
                    ' check; an empty authority list raises an exception here.
                    OutputDeviceMonitoringList.Add(New OutputStatusClass(SystemCardWholeID, DeviceIDStr, "", "", OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputStatus))
                Else
                    For index = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        ' Authority entries are matched as "Area || Floor". For example, area "A"
                        ' and floor "2" match only the entry "A || 2". Each matching entry adds
                        ' the row once, so a repeated entry adds it more than once.
                        If gUserAuthAreaList(index) = OutputLocationArea & " || " & OutputLocationFloor Then
                            OutputDeviceMonitoringList.Add(New OutputStatusClass(SystemCardWholeID, DeviceIDStr, "", "", OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputStatus))
                        End If
                    Next
                End If
            Loop

            Finally
            objDataReader.Close()
            End Try

        End If

        ' Expansion outputs have no door exclusion; only type '1' and disabled outputs are
        ' filtered out.
        tmpSQL = "SELECT *"
        tmpSQL &= " FROM System_Device_Output_Exp"
        tmpSQL &= " WHERE OutputType <> N'1' AND OutputEnable = '1'"
        tmpSQL &= " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        objDataReader = DatabaseHelper.cmdExcuteReader(tmpSQL)

        If Not objDataReader Is Nothing Then

            Try
            Do While objDataReader.Read
                SystemCardWholeID = objDataReader("SystemWorkID").ToString
                DeviceIDStr = objDataReader("DeviceID").ToString
                ExpansionBoardType = objDataReader("ExpBoardType").ToString
                ExpansionBoardIndex = objDataReader("ExpBoardIndex").ToString
                OutputID = objDataReader("OutputID").ToString
                OutputName = objDataReader("OutputName").ToString
                OutputLocationArea = objDataReader("OutputLocationArea").ToString
                OutputLocationFloor = objDataReader("OutputLocationFloor").ToString
                OutputType = objDataReader("OutputType").ToString
                Select Case OutputType
                    Case CType(0, String)
                        OutputType = itm0051
                    Case CType(1, String)
                        OutputType = itm0052
                    Case CType(2, String)
                        OutputType = itm0053
                    Case Else
                        OutputType = itm0051
                End Select
                OutputStatus = ""

                'Check user authority here.
                If gUserAuthAreaList(0) = "ALL" Then
                    ' Expansion rows keep their board type and index, which tells them apart from
                    ' main-board rows with the same device and output ID.
                    OutputDeviceMonitoringList.Add(New OutputStatusClass(SystemCardWholeID, DeviceIDStr, ExpansionBoardType, ExpansionBoardIndex, OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputStatus))
                Else
                    For index = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If gUserAuthAreaList(index) = OutputLocationArea & " || " & OutputLocationFloor Then
                            OutputDeviceMonitoringList.Add(New OutputStatusClass(SystemCardWholeID, DeviceIDStr, ExpansionBoardType, ExpansionBoardIndex, OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputStatus))
                        End If
                    Next
                End If

            Loop

            Finally
            objDataReader.Close()
            End Try

        End If

        ' Binding happens after both tables are read, so the grid gets the combined, filtered list
        ' in one step.
        Call setOutputDeviceStatusGridDataSource(OutputDeviceMonitoringList)

        ' Counted after filtering, so it reflects only the rows this user can see.
        OutputDeviceStatusListCount = OutputDeviceMonitoringList.Count

        objDataReader = Nothing

        Try
            ' A missing or unreadable layout file is ignored, but then the group expansion and the
            ' clearing of the find filter below are skipped as well, since they share this Try.
            gvOutputStatus.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\IxnoRio_grdOutputStatus.xml")
            Me.gvOutputStatus.ExpandAllGroups()
            Me.gvOutputStatus.FindFilterText = ""
        Catch ex As Exception

        End Try

    End Sub

#End Region

#End Region

End Class
