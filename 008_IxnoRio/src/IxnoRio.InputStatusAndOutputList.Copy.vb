' Fills and refreshes the form's two DevExpress grids of device input and output points.
' setInputDeviceStatusGridDataSource binds a list to gvInputStatus and fixes its columns.
' DisplayInputStatus and DisplayExpansionInputStatus then rewrite the InputStatus cell of matching
' rows from status strings in which each character is the code for one input.
' gvInputStatus_RowStyle colours each row from that rewritten text, and gvInputStatus_Click uses
' the same text to choose which mode to upload. ShowOutputDeviceList rebuilds
' OutputDeviceMonitoringList from two database queries, keeps only rows in the user's authorised
' areas, and binds the result to the output grid.
Imports System.Xml
Imports System.Data.OleDb

Imports Microsoft.VisualBasic

Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon

Imports DevExpress.XtraEditors.Repository

Imports CyteTecon

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

    'string constant define

    'System/DeviceManagement/DoorControl Deivce

    Private Sub setInputDeviceStatusGridDataSource(ByVal DataSource As ArrayList)
        ' Columns are addressed by position, so the view must already hold at least twelve
        ' columns, and column n always maps to the same field. BeginUpdate and EndUpdate wrap all
        ' the settings so the grid repaints once rather than after each one.
        With gvInputStatus
            .BeginUpdate()
            grdInputStatus.DataSource = DataSource

            ' These field names are the keys that the display methods and event handlers read
            ' through GetRowCellValue and Columns("InputStatus"), so renaming one breaks those
            ' lookups.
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

            ' Only the five visible columns take captions from grdColInputStatus, whose entries 0
            ' to 4 must exist. Columns 0 to 6 use their field names as captions and are hidden
            ' below because they serve only as matching keys.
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

            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False

            ' The grid is read-only for the user; status cells change only through SetRowCellValue
            ' in the display methods.
            .OptionsBehavior.AllowAddRows = DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
            .OptionsBehavior.Editable = False

            .RefreshData()
            .ExpandAllGroups()
            .BestFitColumns()
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsView.ShowGroupedColumns = True

            ' Focused and selected rows all use yellow text, so selection stays visible even when
            ' the grid loses focus.
            .Appearance.FocusedCell.ForeColor = Color.Yellow
            .Appearance.FocusedRow.ForeColor = Color.Yellow
            .Appearance.HideSelectionRow.ForeColor = Color.Yellow
            .Appearance.SelectedRow.ForeColor = Color.Yellow
            .EndUpdate()

        End With
    End Sub

    ''' <summary>
    ''' Updates the status text of one device's main-board inputs. paLog4Status supplies the codes
    ''' for rows of status type 0 and paLog2Status for rows of type 1; in each, character InputID-1
    ''' is the code for that input.
    ''' </summary>
    Private Sub DisplayInputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, _
                              ByVal paLog4Status As String, ByVal paLog2Status As String)

        Dim ArrayLogInputStatus() As Char = paLog4Status.ToCharArray
        Dim ArrayLog2InputStatus() As Char = paLog2Status.ToCharArray
        Dim lvSystemWorkID As Object
        Dim lvDeviceID As Object
        Dim lvExpBoardType As Object
        Dim lvExpBoardIndex As Object
        Dim lvInputID As Object
        Dim lvInputStatusType As Object
        Dim lvInputStatus As Object

        Dim lvDispStatusString As String

        ' Only 8- or 16-character four-state strings together with a 4-character two-state string
        ' are accepted; any other length returns without touching the grid. Visual Basic converts
        ' the string literals for the numeric comparison.
        If (paLog4Status.Length <> "8") And (paLog4Status.Length <> "16") Then
            Exit Sub
        End If

        If paLog2Status.Length <> "4" Then
            Exit Sub
        End If

        Try

            gvInputStatus.BeginUpdate()
            gvInputStatus.BeginDataUpdate()
            ' The active filter is switched off so that DataRowCount and the row handles cover
            ' every data row, including rows the current filter hides. It is switched back on
            ' after the loop and in the Catch.
            gvInputStatus.ActiveFilterEnabled = False
            For i As Integer = 0 To gvInputStatus.DataRowCount - 1
                gvInputStatus.ExpandMasterRow(i, 0)

                lvSystemWorkID = gvInputStatus.GetRowCellValue(i, "SystemWorkID")
                lvDeviceID = gvInputStatus.GetRowCellValue(i, "DeviceID")
                lvExpBoardType = gvInputStatus.GetRowCellValue(i, "ExpBoardType")
                lvExpBoardIndex = gvInputStatus.GetRowCellValue(i, "ExpBoardIndex")
                lvInputID = gvInputStatus.GetRowCellValue(i, "InputID")
                lvInputStatusType = gvInputStatus.GetRowCellValue(i, "InputStatusType")
                lvInputStatus = gvInputStatus.GetRowCellValue(i, "InputStatus")

                lvDispStatusString = ""
                ' Matches only rows of this system and device whose ExpBoardType and ExpBoardIndex
                ' are empty, that is, main-board inputs. Expansion-board rows are left to
                ' DisplayExpansionInputStatus.
                If lvSystemWorkID = paSystemWorkID And _
                   lvDeviceID = paDeviceID And _
                   lvExpBoardType = "" And _
                   lvExpBoardIndex = "" Then

                    If lvInputStatusType = 0 Then
                        ' Example: InputID 3 with paLog4Status "01300000" reads index 2, the
                        ' character '3', and shows itm0253. An InputID beyond the string length
                        ' throws, which jumps to the Catch and leaves the remaining rows
                        ' unchanged.
                        Select Case ArrayLogInputStatus(CInt(lvInputID) - 1)
                            Case "0"
                                lvDispStatusString = itm0250 '無意識開
                            Case "1"
                                lvDispStatusString = itm0251 '強制開
                            Case "2"
                                lvDispStatusString = itm0252 '')未知封
                            Case "3"
                                lvDispStatusString = itm0253 '強制封
                            Case "9"
                                lvDispStatusString = itmucim0 '供電不穩定 
                            Case Else
                                lvDispStatusString = ""
                        End Select
                    End If

                    ' Two-state inputs recognise only codes 0, 1 and 9; any other character,
                    ' including 2 or 3, yields an empty string.
                    If lvInputStatusType = 1 Then
                        Select Case ArrayLog2InputStatus(CInt(lvInputID) - 1)
                            Case "0"
                                lvDispStatusString = itm0250 '無意識開
                            Case "1"
                                lvDispStatusString = itm0251 '強制開
                            Case "9"
                                lvDispStatusString = itmucim0 '供電不穩定 
                            Case Else
                                lvDispStatusString = ""
                        End Select
                    End If
                    ' The cell is written even when the result is empty, so an unrecognised code
                    ' clears a status that was shown before.
                    gvInputStatus.SetRowCellValue(i, "InputStatus", lvDispStatusString)
                End If
            Next
            gvInputStatus.ActiveFilterEnabled = True
            gvInputStatus.EndDataUpdate()
            gvInputStatus.EndUpdate()
        Catch ex As Exception
            ' The Catch repeats the closing steps so that an exception never leaves the filter off
            ' or the view locked in an update. The exception itself is discarded.
            gvInputStatus.ActiveFilterEnabled = True
            gvInputStatus.EndDataUpdate()
            gvInputStatus.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Does the same job as DisplayInputStatus for one expansion board, whose rows are identified
    ''' by ExpBoardType and ExpBoardIndex. paInputStatusType "10" decodes paLogInputStatus with the
    ''' four-state table and "20" with the two-state table.
    ''' </summary>
    Private Sub DisplayExpansionInputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, _
                                ByVal paExpBoardType As String, ByVal paExpBoardIndex As String, _
                                ByVal paInputStatusType As String, ByVal paLogInputStatus As String)

        Dim ArrayLogInputStatus() As Char
        Dim ArrayLog2InputStatus() As Char
        Dim lvSystemWorkID As Object
        Dim lvDeviceID As Object
        Dim lvExpBoardType As Object
        Dim lvExpBoardIndex As Object
        Dim lvInputID As Object
        Dim lvInputStatusType As Object
        Dim lvInputStatus As Object

        Dim lvDispStatusString As String

        ' Only the array for the given type receives the status string, and the other is left
        ' empty. Any type other than "10" or "20" returns before the grid is touched.
        Select Case paInputStatusType
            Case "10"
                ArrayLogInputStatus = paLogInputStatus.ToCharArray
                ArrayLog2InputStatus = "".ToCharArray
            Case "20"
                ArrayLogInputStatus = "".ToCharArray
                ArrayLog2InputStatus = paLogInputStatus.ToCharArray
            Case Else
                Exit Sub
        End Select

        'paLogInputStatus
        If (paLogInputStatus.Length <> "16") And (paLogInputStatus.Length <> "4") Then
            Exit Sub
        End If

        Try
            gvInputStatus.BeginUpdate()
            gvInputStatus.BeginDataUpdate()
            gvInputStatus.ActiveFilterEnabled = False

            For i As Integer = 0 To gvInputStatus.DataRowCount - 1
                gvInputStatus.ExpandMasterRow(i, 0)

                lvSystemWorkID = gvInputStatus.GetRowCellValue(i, "SystemWorkID")
                lvDeviceID = gvInputStatus.GetRowCellValue(i, "DeviceID")
                lvExpBoardType = gvInputStatus.GetRowCellValue(i, "ExpBoardType")
                lvExpBoardIndex = gvInputStatus.GetRowCellValue(i, "ExpBoardIndex")
                lvInputID = gvInputStatus.GetRowCellValue(i, "InputID")
                lvInputStatusType = gvInputStatus.GetRowCellValue(i, "InputStatusType")
                lvInputStatus = gvInputStatus.GetRowCellValue(i, "InputStatus")

                lvDispStatusString = ""
                ' Because the row's InputStatusType must equal paInputStatusType, the branch
                ' chosen below always reads the array that was filled above, never the empty one.
                If lvSystemWorkID = paSystemWorkID And _
                   lvDeviceID = paDeviceID And _
                   lvExpBoardType = paExpBoardType And _
                   lvExpBoardIndex = paExpBoardIndex And _
                   lvInputStatusType = paInputStatusType Then
                    If lvInputStatusType = "10" Then
                        Select Case ArrayLogInputStatus(CInt(lvInputID) - 1)
                            Case "0"
                                lvDispStatusString = itm0250 '無意識開
                            Case "1"
                                lvDispStatusString = itm0251 '強制開
                            Case "2"
                                lvDispStatusString = itm0252 '無意識封
                            Case "3"
                                lvDispStatusString = itm0253 '強制封
                            Case "9"
                                lvDispStatusString = itmucim0 '供電不穩定 
                            Case Else
                                lvDispStatusString = ""
                        End Select
                    Else
                        ' Example: type "20" with paLogInputStatus "1090" and InputID 3 reads
                        ' index 2, the character '9', and shows itmucim0.
                        Select Case ArrayLog2InputStatus(CInt(lvInputID) - 1)
                            Case "0"
                                lvDispStatusString = itm0250 '無意識開
                            Case "1"
                                lvDispStatusString = itm0251 '強制開
                            Case "9"
                                lvDispStatusString = itmucim0 '供電不穩定 
                            Case Else
                                lvDispStatusString = ""
                        End Select
                    End If
                    gvInputStatus.SetRowCellValue(i, "InputStatus", lvDispStatusString)
                End If
            Next

            gvInputStatus.ActiveFilterEnabled = True
            gvInputStatus.EndDataUpdate()
            gvInputStatus.EndUpdate()
        Catch ex As Exception
            gvInputStatus.ActiveFilterEnabled = True
            gvInputStatus.EndDataUpdate()
            gvInputStatus.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the focused column is InputStatus. If the cell text equals itm0259, msg1601
    ''' is asked and mode "2" is uploaded. For any other text, including an empty cell, msg1602 is
    ''' asked and mode "0" is uploaded. Answering No sends nothing.
    ''' </summary>
    Private Sub gvInputStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim lvField As String
            Dim lvMoveView As DevExpress.XtraGrid.Views.Grid.GridView
            Dim lvRowCellDisplayText As String
            Dim lvYesNo As Microsoft.VisualBasic.MsgBoxResult, lvTargetMode As String
            Dim lvYesNo2 As Microsoft.VisualBasic.MsgBoxResult
            Dim lvTargetMode2 As String

            lvMoveView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            lvField = lvMoveView.FocusedColumn.FieldName

            If lvField = "InputStatus" Then
                lvRowCellDisplayText = lvMoveView.GetRowCellDisplayText(lvMoveView.FocusedRowHandle, lvMoveView.Columns("InputStatus"))
                Select Case lvRowCellDisplayText
                    Case itm0259
                        lvYesNo = MsgBox(msg1601, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")
                        If lvYesNo = MsgBoxResult.No Then Exit Sub
                        lvTargetMode = CType(2, String)
                        ' The upload receives gvInputStatus itself rather than the sender view,
                        ' together with the target mode and True.
                        UploadInputModeCommandToDevice(gvInputStatus, lvTargetMode, True)
                    Case Else
                        lvYesNo2 = MsgBox(msg1602, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")
                        If lvYesNo2 = MsgBoxResult.No Then Exit Sub
                        lvTargetMode2 = CType(0, String)
                        UploadInputModeCommandToDevice(gvInputStatus, lvTargetMode2, True)
                End Select
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Colours each data row from its InputStatus display text, so the colour follows whatever the
    ''' display methods last wrote. itm0251 gets red text, itm0252 and itm0253 get a red background,
    ''' and itm0259 gets red text on white. Other values, including an empty cell, use lbViewTitle's
    ''' colours.
    ''' </summary>
    Private Sub gvInputStatus_RowStyle(ByVal sender As Object, _
                                      ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)

        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Negative row handles are not data rows, such as group rows, so they keep their
            ' default appearance.
            If (e.RowHandle >= 0) Then
                Dim state As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("InputStatus"))
                Select Case state
                    Case itm0250    '無意識開
                        e.Appearance.ForeColor = lbViewTitle.ForeColor
                        e.Appearance.BackColor = lbViewTitle.BackColor
                    Case itm0251    '強制開
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = lbViewTitle.BackColor
                    Case itm0252    ')未知封
                        e.Appearance.ForeColor = lbViewTitle.ForeColor
                        e.Appearance.BackColor = Color.Red
                    Case itm0253    '強制封
                        e.Appearance.ForeColor = lbViewTitle.ForeColor
                        e.Appearance.BackColor = Color.Red
                    Case itm0259    'UCIVM
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Color.White
                    Case Else
                        e.Appearance.ForeColor = lbViewTitle.ForeColor
                        e.Appearance.BackColor = lbViewTitle.BackColor
                End Select
            End If
        Catch e2 As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds OutputDeviceMonitoringList from scratch on every call. Main-board outputs are added
    ''' first, then expansion-board outputs, each set in area, floor, type and name order. The list
    ''' is then bound to the output grid and its count is stored.
    ''' </summary>
    Private Sub ShowOutputDeviceList()

        OutputDeviceMonitoringList = New ArrayList

        Dim lvSQLcmd As String
        Dim lvDeviceID As String
        Dim lvOutputID As String
        Dim lvOutputType As String
        Dim lvSystemWorkID As String
        Dim lvReader As OleDbDataReader
        Dim lvExpBoardType As String
        Dim lvExpBoardIndex As String
        Dim lvOutputName As String
        Dim lvOutputLocationArea As String
        Dim lvOutputLocationFloor As String
        Dim lvOutputStatus As String

        '取得系統感應輸出設備裝置明細資料
        lvSQLcmd = "SELECT System_Device_Output.* "
        ' The LEFT JOIN combined with the IS NULL tests keeps only outputs that no door record on
        ' the same system and device uses as its DoorRelay. Outputs that must also be enabled, and
        ' of a type other than '1', pass the filter.
        lvSQLcmd = lvSQLcmd + " FROM System_Device_Output LEFT OUTER JOIN System_Device_Door ON "
        lvSQLcmd = lvSQLcmd + " System_Device_Door.SystemWorkID = System_Device_Output.SystemWorkID AND "
        lvSQLcmd = lvSQLcmd + " System_Device_Door.DeviceID = System_Device_Output.DeviceID AND"
        lvSQLcmd = lvSQLcmd + " System_Device_Door.DoorRelay = System_Device_Output.OutputID"
        lvSQLcmd = lvSQLcmd + " WHERE  (System_Device_Door.DoorRelay IS NULL) AND (System_Device_Door.SystemWorkID IS NULL) AND (System_Device_Door.DeviceID IS NULL) AND "
        lvSQLcmd = lvSQLcmd + " (System_Device_Output.OutputEnable = '1') AND (System_Device_Output.OutputType <> '1')"
        lvSQLcmd = lvSQLcmd + " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        lvReader = CyteTecon.DatabaseHelper.cmdExcuteReader(lvSQLcmd)
        If Not lvReader Is Nothing Then
            While lvReader.Read()

                lvSystemWorkID = lvReader.Item("SystemWorkID").ToString
                lvDeviceID = lvReader.Item("DeviceID").ToString
                lvOutputID = lvReader.Item("OutputID").ToString
                lvOutputName = lvReader.Item("OutputName").ToString
                lvOutputLocationArea = lvReader.Item("OutputLocationArea").ToString
                lvOutputLocationFloor = lvReader.Item("OutputLocationFloor").ToString
                lvOutputType = lvReader.Item("OutputType").ToString

                ' The numeric output type becomes display text; any code other than 0, 1 or 2
                ' falls back to itm0051, the same text as 0.
                Select Case lvOutputType
                    Case CType(0, String)
                        lvOutputType = itm0051
                    Case CType(1, String)
                        lvOutputType = itm0052
                    Case CType(2, String)
                        lvOutputType = itm0053
                    Case Else
                        lvOutputType = itm0051
                End Select

                ' Every row starts with an empty status, and main-board rows get empty
                ' ExpBoardType and ExpBoardIndex.
                lvOutputStatus = "" '取可能載入的設備類別

                '檢查授權範圍 "" || "ALL" || "D01" || "D01-A"
                If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                    OutputDeviceMonitoringList.Add( _
                          New OutputStatusClass(lvSystemWorkID, lvDeviceID, "", "", lvOutputID, lvOutputName, _
                                                lvOutputLocationArea, lvOutputLocationFloor, lvOutputType, lvOutputStatus))
                Else
                    For iCount2 As Integer = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If UserAdministrativeAuthority.gUserAuthAreaList(iCount2) = lvOutputLocationArea + " || " + lvOutputLocationFloor Then
                            OutputDeviceMonitoringList.Add( _
                                  New OutputStatusClass(lvSystemWorkID, lvDeviceID, "", "", lvOutputID, lvOutputName, _
                                                    lvOutputLocationArea, lvOutputLocationFloor, lvOutputType, lvOutputStatus))
                        End If
                    Next
                End If

            End While
            ' The reader is closed only when the query returned one; a null reader simply
            ' contributes no rows.
            lvReader.Close()
        End If

        ' Expansion-board outputs have no door-relay exclusion. They keep their ExpBoardType and
        ' ExpBoardIndex, which sets them apart from main-board rows with the same device and
        ' OutputID.
        lvSQLcmd = "SELECT *"
        lvSQLcmd = lvSQLcmd + " FROM System_Device_Output_Exp"
        lvSQLcmd = lvSQLcmd + " WHERE OutputType <> N'1' AND OutputEnable = '1'"
        lvSQLcmd = lvSQLcmd + " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        lvReader = CyteTecon.DatabaseHelper.cmdExcuteReader(lvSQLcmd)
        If Not lvReader Is Nothing Then
            While lvReader.Read()

                lvSystemWorkID = lvReader.Item("SystemWorkID").ToString
                lvDeviceID = lvReader.Item("DeviceID").ToString
                lvExpBoardType = lvReader.Item("ExpBoardType").ToString
                lvExpBoardIndex = lvReader.Item("ExpBoardIndex").ToString

                lvOutputID = lvReader.Item("OutputID").ToString
                lvOutputName = lvReader.Item("OutputName").ToString
                lvOutputLocationArea = lvReader.Item("OutputLocationArea").ToString
                lvOutputLocationFloor = lvReader.Item("OutputLocationFloor").ToString
                lvOutputType = lvReader.Item("OutputType").ToString

                Select Case lvOutputType
                    Case CType(0, String)
                        lvOutputType = itm0051
                    Case CType(1, String)
                        lvOutputType = itm0052
                    Case CType(2, String)
                        lvOutputType = itm0053
                    Case Else
                        lvOutputType = itm0051
                End Select

                lvOutputStatus = "" '取可能載入的設備類別

                '檢查授權範圍 "" || "ALL" || "D01" || "D01-A"
                If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                    OutputDeviceMonitoringList.Add( _
                          New OutputStatusClass(lvSystemWorkID, lvDeviceID, lvExpBoardType, lvExpBoardIndex, lvOutputID, lvOutputName, _
                                                lvOutputLocationArea, lvOutputLocationFloor, lvOutputType, lvOutputStatus))
                Else
                    For iCount2 As Integer = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If UserAdministrativeAuthority.gUserAuthAreaList(iCount2) = lvOutputLocationArea + " || " + lvOutputLocationFloor Then
                            OutputDeviceMonitoringList.Add( _
                                  New OutputStatusClass(lvSystemWorkID, lvDeviceID, lvExpBoardType, lvExpBoardIndex, lvOutputID, lvOutputName, _
                                                        lvOutputLocationArea, lvOutputLocationFloor, lvOutputType, lvOutputStatus))
                        End If
                    Next
                End If
            End While
            lvReader.Close()
        End If

        ' The grid and OutputDeviceStatusListCount both come from the same list, so the count
        ' equals the number of rows left after the authorisation filter.
        setOutputDeviceStatusGridDataSource(OutputDeviceMonitoringList)
        OutputDeviceStatusListCount = OutputDeviceMonitoringList.Count

        lvReader = Nothing

        Try
            ' The saved layout is applied after binding, and any failure, such as a missing file,
            ' is ignored and leaves the grid as bound. Groups are then expanded and the find text
            ' is cleared so that no leftover search hides rows.
            gvOutputStatus.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\IxnoRio_grdOutputStatus.xml")
            gvOutputStatus.ExpandAllGroups()
            gvOutputStatus.FindFilterText = ""
        Catch e1 As Exception

        End Try

    End Sub

End Class
