' Drives the output-status grid: it binds a list of output records to gvOutputStatus, rewrites the
' visible OutputStatus text from per-device status strings, colors each row by that text, and
' turns grid clicks and button presses into device commands. setOutputDeviceStatusGridDataSource
' must run first, because the two Display methods and the click handler find cells by the field
' names it assigns. The Display methods turn each digit of an 8-character (base device) or
' 16-character (expansion board) status string into one of the display texts. The RowStyle and
' Click handlers then branch on that same text, so all three must use the same values.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Confirmation prompts shown by gvOutputStatus_Click before a command is sent for a row
    ''' showing itm0260 or itm0261.
    ''' </summary>
    Private msg1503 As String
    Private msg1504 As String
    ''' <summary>
    ''' Five captions for the visible columns 5 to 9, in that order; index 0 is the area column and
    ''' index 4 is the status column.
    ''' </summary>
    Private grdColOutputStatus(4) As String
    ''' <summary>
    ''' Display texts for outputs whose type is not itm0052: itm0260 for status digit "0" and
    ''' itm0261 for digits "1" and "2".
    ''' </summary>
    Private itm0260 As String
    Private itm0261 As String

    ''' <summary>
    ''' Binds the list and fixes the column layout by index, so the view must already have at least
    ''' ten columns. Columns 0 to 4 carry the key fields that the Display methods match on.
    ''' </summary>
    Private Sub setOutputDeviceStatusGridDataSource(ByVal DataSource As ArrayList)
        With gvOutputStatus
            .BeginUpdate()
            grdOutputStatus.DataSource = DataSource
            ' These field names are the keys used by GetRowCellValue, SetRowCellValue and
            ' Columns("OutputStatus") elsewhere in this class, so renaming one breaks those
            ' lookups.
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

            ' The key columns stay bound so their values can still be read, but they are hidden
            ' from the user.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False

            ' The grid is read-only; the status text changes only through SetRowCellValue in the
            ' Display methods.
            .OptionsBehavior.AllowAddRows = DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
            .OptionsBehavior.Editable = False

            .RefreshData()
            .ExpandAllGroups()
            .BestFitColumns()

            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            ' Multi-select allows several rows to be selected at once before the command buttons
            ' pass this view to the upload routine.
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
    ''' Updates the status text of base-device rows, which are rows whose ExpBoardType and
    ''' ExpBoardIndex are empty. Character n-1 of the 8-character string holds the state of OutputID
    ''' n. Example: "01300000" gives output 1 digit "0", output 2 digit "1" and output 3 digit "3"
    ''' (itmucom2).
    ''' </summary>
    Private Sub DisplayOutputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paLogOutputStatus As String)
        Dim liLoop As Integer
        Dim lcSystemWorkID, lcDeviceID, lcExpBoardType, lcExpBoardIndex
        Dim lcOutputID, lcOutputStatus, lcOutputType As Object
        Dim lcDisplayOutputStatus As String
        Dim laOutputStatus() As Char
        laOutputStatus = paLogOutputStatus.ToCharArray

        ' Only an exact length of 8 is accepted; any other length leaves the grid unchanged.
        If paLogOutputStatus.Length <> "8" Then
            Return
        End If

        Try
            gvOutputStatus.BeginUpdate()
            gvOutputStatus.BeginDataUpdate()
            ' The filter is turned off while the loop runs, so DataRowCount covers every row and
            ' rows hidden by a filter are updated too. The Finally block turns it back on.
            gvOutputStatus.ActiveFilterEnabled = False
            For liLoop = 0 To gvOutputStatus.DataRowCount - 1
                gvOutputStatus.ExpandMasterRow(liLoop, 0)

                lcSystemWorkID = gvOutputStatus.GetRowCellValue(liLoop, "SystemWorkID")
                lcDeviceID = gvOutputStatus.GetRowCellValue(liLoop, "DeviceID")
                lcExpBoardType = gvOutputStatus.GetRowCellValue(liLoop, "ExpBoardType")
                lcExpBoardIndex = gvOutputStatus.GetRowCellValue(liLoop, "ExpBoardIndex")
                lcOutputID = gvOutputStatus.GetRowCellValue(liLoop, "OutputID")
                lcOutputType = gvOutputStatus.GetRowCellValue(liLoop, "OutputType")
                lcOutputStatus = gvOutputStatus.GetRowCellValue(liLoop, "OutputStatus")
                ' A row is updated only when both keys match and the row belongs to no expansion
                ' board, so rows for expansion boards are left to DisplayExpansionOutputStatus.
                If lcSystemWorkID = paSystemWorkID _
                    And lcDeviceID = paDeviceID _
                    And lcExpBoardType = "" _
                    And lcExpBoardIndex = "" Then

                    ' The output type selects the text pair: itm0052 outputs use itm0160/itm0161
                    ' and all others use itm0260/itm0261. Digits "1" and "2" give the same text,
                    ' "3" gives itmucom2 for both types, and any other character clears the cell.
                    If lcOutputType = itm0052 Then
                        ' OutputID must convert to an integer from 1 to 8. Anything else raises an
                        ' exception, which the empty Catch absorbs; the loop ends there, and rows
                        ' already updated keep their new text.
                        Select Case laOutputStatus(CInt(lcOutputID) - 1)
                            Case "0"
                                lcDisplayOutputStatus = itm0160
                            Case "1"
                                lcDisplayOutputStatus = itm0161
                            Case "2"
                                lcDisplayOutputStatus = itm0161
                            Case "3"
                                lcDisplayOutputStatus = itmucom2
                            Case Else
                                lcDisplayOutputStatus = ""
                        End Select
                    Else
                        Select Case laOutputStatus(CInt(lcOutputID) - 1)
                            Case "0"
                                lcDisplayOutputStatus = itm0260
                            Case "1"
                                lcDisplayOutputStatus = itm0261
                            Case "2"
                                lcDisplayOutputStatus = itm0261
                            Case "3"
                                lcDisplayOutputStatus = itmucom2
                            Case Else
                                lcDisplayOutputStatus = ""
                        End Select
                    End If
                    gvOutputStatus.SetRowCellValue(liLoop, "OutputStatus", lcDisplayOutputStatus)
                End If
            Next liLoop
        Catch
        Finally
            gvOutputStatus.ActiveFilterEnabled = True
            gvOutputStatus.EndDataUpdate()
            gvOutputStatus.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Expansion-board counterpart of DisplayOutputStatus. Rows must match all four keys, and the
    ''' status string holds 16 characters, so OutputID may run from 1 to 16. The digit-to-text
    ''' mapping is identical.
    ''' </summary>
    Private Sub DisplayExpansionOutputStatus(ByVal paSystemWorkID As String, _
                                             ByVal paDeviceID As String, _
                                             ByVal paExpBoardType As String, _
                                             ByVal paExpBoardIndex As String, _
                                             ByVal paLogOutputStatus As String)
        Dim liLoop As Integer
        Dim lcSystemWorkID, lcDeviceID, lcExpBoardType, lcExpBoardIndex
        Dim lcOutputID, lcOutputStatus, lcOutputType As Object
        Dim lcDisplayOutputStatus As String
        Dim laOutputStatus() As Char
        laOutputStatus = paLogOutputStatus.ToCharArray

        ' Only a length of exactly 16 is accepted; any other length leaves the grid unchanged.
        If paLogOutputStatus.Length <> "16" Then
            Return
        End If

        Try
            gvOutputStatus.BeginUpdate()
            gvOutputStatus.BeginDataUpdate()
            gvOutputStatus.ActiveFilterEnabled = False
            For liLoop = 0 To gvOutputStatus.DataRowCount - 1
                gvOutputStatus.ExpandMasterRow(liLoop, 0)

                lcSystemWorkID = gvOutputStatus.GetRowCellValue(liLoop, "SystemWorkID")
                lcDeviceID = gvOutputStatus.GetRowCellValue(liLoop, "DeviceID")
                lcExpBoardType = gvOutputStatus.GetRowCellValue(liLoop, "ExpBoardType")
                lcExpBoardIndex = gvOutputStatus.GetRowCellValue(liLoop, "ExpBoardIndex")
                lcOutputID = gvOutputStatus.GetRowCellValue(liLoop, "OutputID")
                lcOutputType = gvOutputStatus.GetRowCellValue(liLoop, "OutputType")
                lcOutputStatus = gvOutputStatus.GetRowCellValue(liLoop, "OutputStatus")
                If lcSystemWorkID = paSystemWorkID _
                    And lcDeviceID = paDeviceID _
                    And lcExpBoardType = paExpBoardType _
                    And lcExpBoardIndex = paExpBoardIndex Then

                    If lcOutputType = itm0052 Then
                        Select Case laOutputStatus(CInt(lcOutputID) - 1)
                            Case "0"
                                lcDisplayOutputStatus = itm0160
                            Case "1"
                                lcDisplayOutputStatus = itm0161
                            Case "2"
                                lcDisplayOutputStatus = itm0161
                            Case "3"
                                lcDisplayOutputStatus = itmucom2
                            Case Else
                                lcDisplayOutputStatus = ""
                        End Select
                    Else
                        Select Case laOutputStatus(CInt(lcOutputID) - 1)
                            Case "0"
                                lcDisplayOutputStatus = itm0260
                            Case "1"
                                lcDisplayOutputStatus = itm0261
                            Case "2"
                                lcDisplayOutputStatus = itm0261
                            Case "3"
                                lcDisplayOutputStatus = itmucom2
                            Case Else
                                lcDisplayOutputStatus = ""
                        End Select
                    End If
                    gvOutputStatus.SetRowCellValue(liLoop, "OutputStatus", lcDisplayOutputStatus)
                End If
            Next liLoop
        Catch
        Finally
            gvOutputStatus.ActiveFilterEnabled = True
            gvOutputStatus.EndDataUpdate()
            gvOutputStatus.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a status cell offers to toggle that output. A digit-"0" text (itm0260 or itm0160)
    ''' sends OUTPUT_CONTROL with "1" and "65535", and a digit-"1" or "2" text sends "0". itmucom2,
    ''' empty text, and clicks on other columns do nothing.
    ''' </summary>
    Private Sub gvOutputStatus_Click(sender As Object, e As System.EventArgs) Handles gvOutputStatus.Click
        Try
            Dim lp_Gridview As GridView = sender
            Dim lcFocusedColumnName As String = lp_Gridview.FocusedColumn.FieldName
            If lcFocusedColumnName = "OutputStatus" Then
                ' The decision rests on the displayed text, so it has to equal the strings the
                ' Display methods wrote.
                Dim lcCurrentValue As String = lp_Gridview.GetRowCellDisplayText(lp_Gridview.FocusedRowHandle, lp_Gridview.Columns("OutputStatus"))
                Select Case lcCurrentValue
                    Case itm0260
                        ' Answering No cancels the action, so nothing is sent.
                        If MsgBox(msg1503, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint") = MsgBoxResult.No Then
                            Return
                        End If
                        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_CONTROL", CStr(1), "65535", "", "", True)
                    Case itm0261
                        If MsgBox(msg1504, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint") = MsgBoxResult.No Then
                            Return
                        End If
                        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_CONTROL", CStr(0), "", "", "", True)

                    Case itm0160
                        If MsgBox(msg1501, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint") = MsgBoxResult.No Then
                            Return
                        End If
                        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_CONTROL", CStr(1), "65535", "", "", True)
                    Case itm0161
                        If MsgBox(msg1502, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint") = MsgBoxResult.No Then
                            Return
                        End If
                        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_CONTROL", CStr(0), "", "", "", True)
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colors each data row by its status text. itm0161 and itm0261 rows get red text on the title
    ''' label's background, itmucom2 rows get red text on white, and all other rows take the title
    ''' label's colors.
    ''' </summary>
    Private Sub gvOutputStatus_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvOutputStatus.RowStyle
        Try
            Dim lp_Gridview As GridView = sender
            ' Negative handles, such as group rows, are skipped because they have no OutputStatus
            ' cell to read.
            If e.RowHandle >= 0 Then
                Dim lcCurrentValue As String = lp_Gridview.GetRowCellDisplayText(e.RowHandle, lp_Gridview.Columns("OutputStatus"))
                Select Case lcCurrentValue
                    Case itm0160
                        e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                    Case itm0161
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                    Case itm0260
                        e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                    Case itm0261
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                    Case itmucom2
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Color.White
                    Case Else
                        e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbViewTitle.BackColor
                End Select
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same command that the grid click sends for itm0261 or itm0161 rows, but sent without a
    ''' confirmation prompt.
    ''' </summary>
    Private Sub btOutputOFF_Click(sender As System.Object, e As System.EventArgs) Handles btOutputOFF.Click
        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_CONTROL", CStr(0), "", "", "", True)
    End Sub

    ''' <summary>
    ''' Same command that the grid click sends for itm0260 or itm0160 rows, and likewise sent
    ''' without a confirmation prompt.
    ''' </summary>
    Private Sub btOutputON_Click(sender As System.Object, e As System.EventArgs) Handles btOutputON.Click
        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_CONTROL", CStr(1), "65535", "", "", True)
    End Sub

    ''' <summary>
    ''' OUTPUT_MODE uses value "0" for the normal mode and "2" for the closure mode.
    ''' </summary>
    Private Sub btOutputModeNormal_Click(sender As System.Object, e As System.EventArgs) Handles btOutputModeNormal.Click
        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_MODE", CStr(0), "", "", "", True)
    End Sub

    Private Sub btOutputModeClosure_Click(sender As System.Object, e As System.EventArgs) Handles btOutputModeClosure.Click
        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_MODE", CStr(2), "", "", "", True)
    End Sub

    ''' <summary>
    ''' Input mode uses the opposite values to output mode: normal sends "2" and closure sends "0".
    ''' The command is sent against gvInputStatus, not the output grid.
    ''' </summary>
    Private Sub btInputModeNormal_Click(sender As System.Object, e As System.EventArgs) Handles btInputModeNormal.Click
        UploadInputModeCommandToDevice(gvInputStatus, CStr(2), True)
    End Sub

    Private Sub btInputModeClosure_Click(sender As System.Object, e As System.EventArgs) Handles btInputModeClosure.Click
        UploadInputModeCommandToDevice(gvInputStatus, CStr(0), True)
    End Sub
End Class
