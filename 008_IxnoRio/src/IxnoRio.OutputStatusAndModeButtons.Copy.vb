' Binds a list of output records to the output status grid and rewrites each matching row's status
' text from a per-output status string reported for a main device (8 characters) or an expansion
' board (16 characters). The row style handler colours each row from that text, and the click
' handler chooses a command from it. Both compare the displayed text with the same itm values the
' decoders write. setOutputDeviceStatusGridDataSource has to run before the Display methods,
' because they look up cells by the field names it assigns. The buttons send output control,
' output mode and input mode commands for the grids through the Upload helpers.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Field names are assigned by column position, so the view must already hold at least ten
    ''' columns, and each DataSource element needs properties with these names for its cells to
    ''' bind. The first five columns are identifying keys; they keep their field names as captions
    ''' and are hidden. The last five take captions from grdColOutputStatus entries 0 to 4.
    ''' </summary>
    Private Sub setOutputDeviceStatusGridDataSource(ByVal DataSource As ArrayList)
        Dim gvData As GridView = gvOutputStatus
        With gvData
            ' BeginUpdate here and EndUpdate at the end hold back repainting while columns and
            ' options are changed together.
            .BeginUpdate()

            grdOutputStatus.DataSource = DataSource
            .Columns(0).FieldName = "SystemWorkID"
            .Columns(1).FieldName = "DeviceID"
            .Columns(2).FieldName = "ExpBoardType"
            .Columns(3).FieldName = "ExpBoardIndex"
            .Columns(4).FieldName = "OutputID"
            .Columns(5).FieldName = "OutputLocationArea"
            .Columns(6).FieldName = "OutputLocationFloor"
            .Columns(7).FieldName = "OutputName"
            .Columns(8).FieldName = "OutputType"
            .Columns(9).FieldName = "OutputStatus"

            .Columns(5).Caption = grdColOutputStatus(0)
            .Columns(6).Caption = grdColOutputStatus(1)
            .Columns(7).Caption = grdColOutputStatus(2)
            .Columns(8).Caption = grdColOutputStatus(3)
            .Columns(9).Caption = grdColOutputStatus(4)

            .Columns(0).Caption = "SystemWorkID"
            .Columns(1).Caption = "DeviceID"
            .Columns(2).Caption = "ExpBoardType"
            .Columns(3).Caption = "ExpBoardIndex"
            .Columns(4).Caption = "OutputID"

            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False

            ' The grid is read-only to the user; status cells change only through SetRowCellValue
            ' in the Display methods below.
            .OptionsBehavior.AllowAddRows = DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
            .OptionsBehavior.Editable = False
            .RefreshData()

            gvData.ExpandAllGroups()
            gvData.BestFitColumns()
            gvData.FocusRectStyle = DrawFocusRectStyle.CellFocus

            ' Multi-select lets several rows be selected at once; the view itself is what the
            ' Upload helpers receive.
            gvData.OptionsSelection.MultiSelect = True
            gvData.OptionsView.ShowGroupedColumns = True

            gvData.Appearance.FocusedCell.ForeColor = Color.Yellow
            gvData.Appearance.FocusedRow.ForeColor = Color.Yellow
            gvData.Appearance.HideSelectionRow.ForeColor = Color.Yellow
            gvData.Appearance.SelectedRow.ForeColor = Color.Yellow

            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Decodes the status string of a main device. Character n (counting from 1) is the status of
    ''' the row whose OutputID is n. Only rows whose SystemWorkID and DeviceID match and whose
    ''' ExpBoardType and ExpBoardIndex are empty are updated. For example, "01300000" with OutputID
    ''' 3 reads '3' and writes itmucom2.
    ''' </summary>
    Private Sub DisplayOutputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paLogOutputStatus As String)
        Dim OutputStatusArr As Char() = paLogOutputStatus.ToCharArray
        ' The length is compared with the string "8", which VB converts to a number. Any other
        ' length leaves the grid untouched. A Nothing argument raises at ToCharArray above, before
        ' the Try.
        If paLogOutputStatus.Length <> "8" Then Exit Sub
        Try
            With gvOutputStatus
                .BeginUpdate()
                ' The filter is turned off so that DataRowCount and the row handles cover every
                ' data row, not only the filtered ones. The Finally block restores the filter and
                ' closes both update scopes even when an exception is swallowed.
                .BeginDataUpdate()
                .ActiveFilterEnabled = False

                Dim intRowStart As Integer = 0
                ' Handles 0 to DataRowCount - 1 are visited in order; with no rows the loop body
                ' never runs.
                Dim intRowEnd As Integer = .DataRowCount - 1
                Dim SystemWorkID As Object
                Dim DeviceID As Object
                Dim ExpBoardType As Object
                Dim ExpBoardIndex As Object
                Dim OutputID As Object

                Dim OutputType As Object
                Dim OutputStatusDum As Object
                Dim OutputStatus As String
                For iRowhandle As Integer = intRowStart To intRowEnd

                    gvOutputStatus.ExpandMasterRow(iRowhandle, 0)
                    SystemWorkID = gvOutputStatus.GetRowCellValue(iRowhandle, "SystemWorkID")
                    DeviceID = gvOutputStatus.GetRowCellValue(iRowhandle, "DeviceID")
                    ExpBoardType = gvOutputStatus.GetRowCellValue(iRowhandle, "ExpBoardType")
                    ExpBoardIndex = gvOutputStatus.GetRowCellValue(iRowhandle, "ExpBoardIndex")
                    OutputID = gvOutputStatus.GetRowCellValue(iRowhandle, "OutputID")

                    OutputType = gvOutputStatus.GetRowCellValue(iRowhandle, "OutputType")
                    OutputStatusDum = gvOutputStatus.GetRowCellValue(iRowhandle, "OutputStatus")
                    ' The values are Objects, so the comparisons are late-bound. The And operator
                    ' does not short-circuit, so all four are evaluated. An empty board type and
                    ' index mark a row as a main-device output.
                    If SystemWorkID = paSystemWorkID And DeviceID = paDeviceID And ExpBoardType = "" And ExpBoardIndex = "" Then
                        Dim indexStatus As Char
                        ' OutputID is 1-based. A value outside 1 to 8 raises an index error, which
                        ' the empty Catch absorbs; that ends the loop and leaves any later rows
                        ' with their old text.
                        indexStatus = OutputStatusArr(CInt(OutputID) - 1)
                        ' Rows of type itm0052 use the itm0160/itm0161 texts, and all other types
                        ' use itm0260/itm0261. The characters '1' and '2' give the same text, '3'
                        ' gives itmucom2, and any other character blanks the cell.
                        If OutputType = itm0052 Then
                            Select Case indexStatus
                                Case "0"
                                    OutputStatus = itm0160
                                Case "1"
                                    OutputStatus = itm0161
                                Case "2"
                                    OutputStatus = itm0161
                                Case "3"
                                    OutputStatus = itmucom2
                                Case Else
                                    OutputStatus = ""
                            End Select
                        Else
                            Select Case indexStatus
                                Case "0"
                                    OutputStatus = itm0260
                                Case "1"
                                    OutputStatus = itm0261
                                Case "2"
                                    OutputStatus = itm0261
                                Case "3"
                                    OutputStatus = itmucom2
                                Case Else
                                    OutputStatus = ""
                            End Select
                        End If
                        ' The decoded text is what gvOutputStatus_RowStyle and
                        ' gvOutputStatus_Click later read back as display text.
                        gvOutputStatus.SetRowCellValue(iRowhandle, "OutputStatus", OutputStatus)
                    End If
                Next iRowhandle

            End With
        Catch

        Finally
            gvOutputStatus.ActiveFilterEnabled = True
            gvOutputStatus.EndDataUpdate()
            gvOutputStatus.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same decoding for one expansion board, using a 16-character string and matching
    ''' all four keys. For example, a row on board type paExpBoardType and index paExpBoardIndex
    ''' with OutputID 12 reads the 12th character.
    ''' </summary>
    Private Sub DisplayExpansionOutputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paExpBoardType As String, ByVal paExpBoardIndex As String, ByVal paLogOutputStatus As String)
        Dim OutputStatusArr As Char() = paLogOutputStatus.ToCharArray
        ' Strings whose length is not 16 are ignored; OutputID values from 1 to 16 index the
        ' array.
        If paLogOutputStatus.Length <> "16" Then Exit Sub
        Try
            With gvOutputStatus
                .BeginUpdate()
                .BeginDataUpdate()
                .ActiveFilterEnabled = False

                Dim intRowStart As Integer = 0
                Dim intRowEnd As Integer = .DataRowCount - 1
                Dim SystemWorkID As Object
                Dim DeviceID As Object
                Dim ExpBoardType As Object
                Dim ExpBoardIndex As Object
                Dim OutputID As Object

                Dim OutputType As Object
                Dim OutputStatusDum As Object
                Dim OutputStatus As String
                For iRowhandle As Integer = intRowStart To intRowEnd

                    gvOutputStatus.ExpandMasterRow(iRowhandle, 0)
                    SystemWorkID = gvOutputStatus.GetRowCellValue(iRowhandle, "SystemWorkID")
                    DeviceID = gvOutputStatus.GetRowCellValue(iRowhandle, "DeviceID")
                    ExpBoardType = gvOutputStatus.GetRowCellValue(iRowhandle, "ExpBoardType")
                    ExpBoardIndex = gvOutputStatus.GetRowCellValue(iRowhandle, "ExpBoardIndex")
                    OutputID = gvOutputStatus.GetRowCellValue(iRowhandle, "OutputID")

                    OutputType = gvOutputStatus.GetRowCellValue(iRowhandle, "OutputType")
                    OutputStatusDum = gvOutputStatus.GetRowCellValue(iRowhandle, "OutputStatus")
                    ' Unlike the main-device version, the board type and index must equal the
                    ' arguments, so main-device rows with empty keys match only if empty strings
                    ' are passed.
                    If SystemWorkID = paSystemWorkID And DeviceID = paDeviceID And ExpBoardType = paExpBoardType And ExpBoardIndex = paExpBoardIndex Then
                        Dim indexStatus As Char
                        ' An OutputID above 16 raises inside the Try and stops the loop at that
                        ' row, as in DisplayOutputStatus.
                        indexStatus = OutputStatusArr(CInt(OutputID) - 1)
                        If OutputType = itm0052 Then
                            Select Case indexStatus
                                Case "0"
                                    OutputStatus = itm0160
                                Case "1"
                                    OutputStatus = itm0161
                                Case "2"
                                    OutputStatus = itm0161
                                Case "3"
                                    OutputStatus = itmucom2
                                Case Else
                                    OutputStatus = ""
                            End Select
                        Else
                            Select Case indexStatus
                                Case "0"
                                    OutputStatus = itm0260
                                Case "1"
                                    OutputStatus = itm0261
                                Case "2"
                                    OutputStatus = itm0261
                                Case "3"
                                    OutputStatus = itmucom2
                                Case Else
                                    OutputStatus = ""
                            End Select
                        End If
                        gvOutputStatus.SetRowCellValue(iRowhandle, "OutputStatus", OutputStatus)
                    End If
                Next iRowhandle

            End With
        Catch

        Finally
            gvOutputStatus.ActiveFilterEnabled = True
            gvOutputStatus.EndDataUpdate()
            gvOutputStatus.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' This handler acts only when the focused column is OutputStatus, and the cell's display text
    ''' chooses the command. The itm0260/itm0160 texts ask for confirmation and then send
    ''' OUTPUT_CONTROL 1 with "65535". The itm0261/itm0161 texts send OUTPUT_CONTROL 0 with an empty
    ''' value. Answering No sends nothing.
    ''' </summary>
    Private Sub gvOutputStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Sender is converted implicitly; a sender that is not a GridView raises, and the
            ' Catch swallows it.
            Dim View As GridView = sender
            Dim FocusColumn As String = View.FocusedColumn.FieldName

            If FocusColumn = "OutputStatus" Then
                Dim CellValue As String = View.GetRowCellDisplayText(View.FocusedRowHandle, View.Columns("OutputStatus"))

                ' Select Case takes the first matching branch, so if two itm texts were equal, the
                ' earlier branch would win.
                Select Case CellValue
                    Case itm0260
                        If (MsgBox(msg1503, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")) = MsgBoxResult.No Then Exit Sub
                        Dim pOperation As String = "OUTPUT_CONTROL"
                        Dim pResult As String = CStr(1)
                        ' These arguments are the same as the ON button sends, and the off-state
                        ' branches mirror the OFF button; the only difference is the confirmation
                        ' prompt.
                        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "65535", "", "", True)
                    Case itm0261
                        If (MsgBox(msg1504, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")) = MsgBoxResult.No Then Exit Sub
                        Dim pOperation As String = "OUTPUT_CONTROL"
                        Dim pResult As String = CStr(0)
                        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "", "", "", True)

                    Case itm0160
                        If (MsgBox(msg1501, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")) = MsgBoxResult.No Then Exit Sub
                        Dim pOperation As String = "OUTPUT_CONTROL"
                        Dim pResult As String = CStr(1)
                        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "65535", "", "", True)
                    Case itm0161
                        If (MsgBox(msg1502, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "")) = MsgBoxResult.No Then Exit Sub
                        Dim pOperation As String = "OUTPUT_CONTROL"
                        Dim pResult As String = CStr(0)
                        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "", "", "", True)

                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Colours each data row from its OutputStatus display text. The itm0160 and itm0260 states use
    ''' the title label's colours. The itm0161 and itm0261 states use red text on the label
    ''' background. The itmucom2 state uses red on white. Blank or unknown text falls back to the
    ''' label colours.
    ''' </summary>
    Private Sub gvOutputStatus_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            Dim View As GridView = DirectCast(sender, GridView)
            ' Negative handles (group and special rows) are skipped and keep the default
            ' appearance.
            If e.RowHandle >= 0 Then
                Dim CellValue As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("OutputStatus"))
                Select Case CellValue
                    Case itm0160
                        e.Appearance.ForeColor = lbViewTitle.ForeColor
                        e.Appearance.BackColor = lbViewTitle.BackColor
                    Case itm0161
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = lbViewTitle.BackColor
                    Case itm0260
                        e.Appearance.ForeColor = lbViewTitle.ForeColor
                        e.Appearance.BackColor = lbViewTitle.BackColor
                    Case itm0261
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = lbViewTitle.BackColor
                    Case itmucom2
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Color.White
                    Case Else
                        e.Appearance.ForeColor = lbViewTitle.ForeColor
                        e.Appearance.BackColor = lbViewTitle.BackColor
                End Select

            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Sends OUTPUT_CONTROL with 0 and an empty value for the output grid, without asking for
    ''' confirmation.
    ''' </summary>
    Private Sub btOutputOFF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOutputOFF.Click
        Dim pOperation As String = "OUTPUT_CONTROL"
        Dim pResult As String = CStr(0)
        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "", "", "", True)
    End Sub

    ''' <summary>
    ''' Sends OUTPUT_CONTROL with 1, passing "65535" where the OFF button passes an empty string.
    ''' </summary>
    Private Sub btOutputON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOutputON.Click
        Dim pOperation As String = "OUTPUT_CONTROL"
        Dim pResult As String = CStr(1)
        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "65535", "", "", True)
    End Sub

    ''' <summary>
    ''' OUTPUT_MODE uses 0 for normal mode, as the button name has it.
    ''' </summary>
    Private Sub btOutputModeNormal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOutputModeNormal.Click
        Dim pOperation As String = "OUTPUT_MODE"
        Dim pResult As String = CStr(0)
        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "", "", "", True)
    End Sub

    ''' <summary>
    ''' Closure mode sends OUTPUT_MODE 2; the value 1 is not used by any button here.
    ''' </summary>
    Private Sub btOutputModeClosure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOutputModeClosure.Click
        Dim pOperation As String = "OUTPUT_MODE"
        Dim pResult As String = CStr(2)
        UploadOutputOperationCommandToDevice(gvOutputStatus, pOperation, pResult, "", "", "", True)
    End Sub

    ''' <summary>
    ''' Input mode uses its own numbering: normal sends 2 and closure sends 0, the reverse of the
    ''' output mode buttons. The command goes to gvInputStatus instead of the output grid.
    ''' </summary>
    Private Sub btInputModeNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInputModeNormal.Click
        Dim pSetValue As String = CStr(2)
        UploadInputModeCommandToDevice(gvInputStatus, pSetValue, True)
    End Sub

    ''' <summary>
    ''' Sends input mode 0 for the rows of gvInputStatus.
    ''' </summary>
    Private Sub btInputModeClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInputModeClosure.Click
        Dim pSetValue As String = CStr(0)
        UploadInputModeCommandToDevice(gvInputStatus, pSetValue, True)
    End Sub

End Class
