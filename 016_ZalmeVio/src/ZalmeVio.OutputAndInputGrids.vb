' Refreshes the output and input status columns of two map grids from device status strings, then
' swaps the matching icons on the map panel peMapMo. Each status string holds one character per
' point; a point's ID picks its character, and that character is turned into a status text and an
' icon. The RowCellStyle handlers color cells by comparing their display text against the same itm
' texts the refresh methods write, so the texts have to stay in step. Clicking an output status
' cell asks for confirmation and sends an operation command through
' UploadOutputOperationCommandToDevice.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region " << GRAPHICMAP - VARIABLES: GENERAL >> "
#End Region

#Region " << GRAPHICMAP - DISPLAY STATUS: OUTPUT >> "
    ''' <summary>
    ''' Updates only rows whose SystemWorkID and DeviceID equal the arguments and whose ExpBoardType
    ''' and ExpBoardIndex are both empty. Example: with paLogOutputStatus "01000000", OutputID 2
    ''' reads character '1'. That becomes itm0161 for a pulse output or itm0261 otherwise, and the
    ''' icon becomes OUP_ON.
    ''' </summary>
    Private Sub DisplayOutputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paLogOutputStatus As String)
        Dim strArraryLogOutputStatus() As Char
        Dim strBoardType As Object
        Dim strBoardIndex As Object
        Dim strDeviceID As Object
        Dim strOutputID As Object
        Dim strOutputType As Object
        Dim strOutputStatus As Object
        Dim strOutputName As Object
        Dim strSystemWorkID As Object
        Dim strOutStatus As String
        Dim strPicOutputName As String
        Dim strTempOutputStatus As Char
        Dim withCount As Integer
        Dim picControl As DevExpress.XtraEditors.PictureEdit
        Dim arrayStringSplit_PictureEditTag() As String

        strArraryLogOutputStatus = paLogOutputStatus.ToCharArray()

        ' Only an 8-character status string is accepted, so OutputIDs 1 to 8 map to positions 0 to
        ' 7. Any other length returns before the grid is touched.
        If paLogOutputStatus.Length <> "8" Then Exit Sub

        Try
            ' Repainting and data updates are suspended for the whole pass. The filter is switched
            ' off so that DataRowCount and the row indexes cover every data row, not just the
            ' visible ones; the Catch branch restores this state too.
            gvMapMoOutput.BeginUpdate()
            gvMapMoOutput.BeginDataUpdate()
            gvMapMoOutput.ActiveFilterEnabled = False

            For i = 0 To gvMapMoOutput.DataRowCount - 1 Step 1
                ' Each row's first detail relation is expanded before its values are read.
                gvMapMoOutput.ExpandMasterRow(i, 0)

                strSystemWorkID = gvMapMoOutput.GetRowCellValue(i, "SystemWorkID")
                strDeviceID = gvMapMoOutput.GetRowCellValue(i, "DeviceID")
                strBoardType = gvMapMoOutput.GetRowCellValue(i, "ExpBoardType")
                strBoardIndex = gvMapMoOutput.GetRowCellValue(i, "ExpBoardIndex")
                strOutputID = gvMapMoOutput.GetRowCellValue(i, "OutputID")
                strOutputType = gvMapMoOutput.GetRowCellValue(i, "OutputType")
                strOutputStatus = gvMapMoOutput.GetRowCellValue(i, "OutputStatus")
                strOutputName = gvMapMoOutput.GetRowCellValue(i, "OutputName")

                If strSystemWorkID = paSystemWorkID And strDeviceID = paDeviceID And strBoardType = "" And strBoardIndex = "" Then
                    ' OutputID is one-based. An ID outside 1 to 8 throws, and the Catch below
                    ' abandons the rest of the refresh.
                    strTempOutputStatus = strArraryLogOutputStatus(CInt(strOutputID) - 1)

                    ' Pulse outputs use the itm016x texts and all others use itm026x. Characters
                    ' "1" and "2" both give the active text, "0" gives the inactive text, and
                    ' anything else gives an empty string.
                    If strOutputType = itm0052 Then '"PULSE" ---> ANSWERBACK
                        Select Case strTempOutputStatus
                            Case "0"
                                strOutStatus = itm0160
                            Case "1"
                                strOutStatus = itm0161
                            Case "2"
                                strOutStatus = itm0161
                            Case Else
                                strOutStatus = ""
                        End Select
                    Else
                        Select Case strTempOutputStatus
                            Case "0"
                                strOutStatus = itm0260
                            Case "1"
                                strOutStatus = itm0261
                            Case "2"
                                strOutStatus = itm0261
                            Case Else
                                strOutStatus = ""
                        End Select
                    End If

                    ' This text is what the RowCellStyle handler colors and what the Click handler
                    ' switches on.
                    gvMapMoOutput.SetRowCellValue(i, "OutputStatus", strOutStatus)

                    'Search PictureEdit on Map
                    withCount = peMapMo.Controls.Count

                    ' Every child of peMapMo is handled as a PictureEdit, and hidden ones are
                    ' skipped. A child of another type would throw and end the refresh through the
                    ' Catch.
                    For j = 0 To (withCount - 1) Step 1
                        picControl = peMapMo.Controls(j)
                        If picControl.Visible Then
                            strPicOutputName = CStr(picControl.Tag)
                            ' The icon's name is the part of its Tag before the first "◆". A Tag
                            ' without that separator is compared whole.
                            arrayStringSplit_PictureEditTag = strPicOutputName.Split("◆"c)
                            strPicOutputName = arrayStringSplit_PictureEditTag(0).ToString

                            If strPicOutputName = strOutputName Then
                                ' The previous image is kept and disposed only after a different
                                ' bitmap replaces it, so each swap releases the old image. The new
                                ' bitmaps load as embedded resources located through the form's
                                ' type.
                                Dim oldImage As System.Drawing.Image = picControl.Image
                                Select Case strTempOutputStatus
                                    Case "0"
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "OUP_OFF.png")
                                    Case "1"
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "OUP_ON.png")
                                    Case "2"
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "OUP_ON.png")
                                    Case Else
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "OUP_OFF.png")
                                End Select
                                If oldImage IsNot Nothing AndAlso oldImage IsNot picControl.Image Then oldImage.Dispose()

                                ' Stops at the first visible icon whose name matches and moves on
                                ' to the next grid row. Any further icons with the same name keep
                                ' their old image.
                                GoTo UpdateOutputStatusOnMap_Escape
                            End If
                        End If
                    Next
                End If
' Jump target at the end of the row loop body, reached after an icon has been updated.
UpdateOutputStatusOnMap_Escape:
            Next

            ' Re-enables the filter and ends the updates in reverse order of how they began.
            gvMapMoOutput.ActiveFilterEnabled = True
            gvMapMoOutput.EndDataUpdate()
            gvMapMoOutput.EndUpdate()

        Catch ex As Exception
            ' Restores the same grid state on failure so the view is not left locked; the
            ' exception itself is dropped.
            gvMapMoOutput.ActiveFilterEnabled = True
            gvMapMoOutput.EndDataUpdate()
            gvMapMoOutput.EndUpdate()
        End Try

    End Sub
    ''' <summary>
    ''' Colors only OutputStatus cells in data rows; a negative RowHandle marks a non-data row and
    ''' is skipped. The active texts itm0161 and itm0261 get red text, while every other value,
    ''' including empty, takes the title label's colors. Any error is swallowed so painting
    ''' continues.
    ''' </summary>
    Private Sub gvMapMoOutput_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvMapMoOutput.RowCellStyle
        Try
            Dim view As GridView = CType(sender, GridView)

            If (e.RowHandle >= 0) And e.Column.FieldName = "OutputStatus" Then
                Dim newRow As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns("OutputStatus"))

                Select Case newRow
                    Case itm0160   '<< TERM: PULSE >>
                        e.Appearance.ForeColor = Me.lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                    Case itm0161   '<< TERM: PULSE >>
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                    Case itm0260
                        e.Appearance.ForeColor = Me.lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                    Case itm0261
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                    Case Else
                        e.Appearance.ForeColor = Me.lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                End Select
            End If
        Catch ex As Exception
            'Do nothing!
        End Try
    End Sub
    ''' <summary>
    ''' Acts only when the focused column is OutputStatus. The cell's current text chooses the
    ''' prompt and the command: the inactive texts itm0260 and itm0160 send command 1 with parameter
    ''' 65535, and the active texts itm0261 and itm0161 send command 0 with parameter 0. An empty or
    ''' unknown status does nothing.
    ''' </summary>
    Private Sub gvMapMoOutput_Click(sender As Object, e As System.EventArgs) Handles gvMapMoOutput.Click
        Dim msgResult As MsgBoxResult

        Dim view As GridView = CType(sender, GridView)

        Select Case view.FocusedColumn.FieldName
            Case "OutputStatus"
                ' The focused row's status decides the command, and its name is shown in the
                ' prompt.
                Dim ReftStatus As String = view.GetRowCellDisplayText(view.FocusedRowHandle, view.Columns("OutputStatus"))
                Dim ReftName As String = view.GetRowCellDisplayText(view.FocusedRowHandle, view.Columns("OutputName"))

                Select Case ReftStatus
                    Case itm0260 '<< NORMALLY >>
                        ' A Yes/No box returns only Yes or No, so anything other than No goes on
                        ' to send the command.
                        msgResult = MsgBox(ReftName & " - " & msg1503, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint") '<< FORM CONTROL DOOR >>
                        If msgResult = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            Dim _deviceCategory As String = "OPC0"
                            ' The numeric literals are stored as strings by implicit conversion
                            ' before being passed on.
                            Dim _deviceCommand As String = 1
                            Dim _deviceParam As String = 65535

                            ' The grid itself is passed with True, alongside the command and
                            ' parameter.
                            Call UploadOutputOperationCommandToDevice(gvMapMoOutput, _deviceCommand, _deviceParam, True)

                        End If

                    ' Same flow for an active standard output, using msg1504 and the command 0 /
                    ' parameter 0 pair.
                    Case itm0261 '<< NORMALLY >>
                        msgResult = MsgBox(ReftName & " - " & msg1504, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint") '<< FORM CONTROL DOOR >>
                        If msgResult = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            Dim _deviceCategory As String = "OPC0"
                            Dim _deviceCommand As String = 0
                            Dim _deviceParam As String = 0
                            Call UploadOutputOperationCommandToDevice(gvMapMoOutput, _deviceCommand, _deviceParam, True)
                        End If

                    ' Pulse outputs in the inactive state send the same command 1 / 65535 pair as
                    ' standard outputs, with their own prompt msg1501.
                    Case itm0160   '<< TERM: PULSE >>
                        msgResult = MsgBox(ReftName & " - " & msg1501, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint") '<< FORM CONTROL DOOR >>
                        If msgResult = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            Dim _deviceCategory As String = "OPC0"
                            Dim _deviceCommand As String = 1
                            Dim _deviceParam As String = 65535

                            Call UploadOutputOperationCommandToDevice(gvMapMoOutput, _deviceCommand, _deviceParam, True)
                        End If

                    ' Active pulse outputs send command 0 / 0 after the msg1502 prompt.
                    Case itm0161   '<< TERM: PULSE >>
                        msgResult = MsgBox(ReftName & " - " & msg1502, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint") '<< FORM CONTROL DOOR >>
                        If msgResult = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            Dim _deviceCategory As String = "OPC0"
                            Dim _deviceCommand As String = 0
                            Dim _deviceParam As String = 0
                            Call UploadOutputOperationCommandToDevice(gvMapMoOutput, _deviceCommand, _deviceParam, True)
                        End If
                End Select
        End Select

    End Sub
#End Region

#Region " <<GRAPHICMAP - DISPLAY STATUS: INPUT >>"
    ''' <summary>
    ''' A row with InputStatusType 0 reads paLog4Status, whose characters "0" to "3" give itm0250 to
    ''' itm0253. Any other type reads paLog2Status, where only "0" and "1" are mapped. Example:
    ''' paLog4Status "0000000000200000" with InputID 11 reads index 10, which is '2', giving itm0252
    ''' and icon INP_CUT. Row matching and the icon search follow the output method.
    ''' </summary>
    Private Sub DisplayInputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paLog4Status As String, ByVal paLog2Status As String)
        Dim strArrayLog4Status() As Char
        Dim strArrayLog2Status() As Char
        Dim strTempInputStatus As String
        Dim strPicInputName As String
        Dim strInpStatus As String
        Dim strBoardType As Object
        Dim strBoardIndex As Object
        Dim strDeviceID As Object
        Dim strInputID As Object
        Dim strInputStatusType As Object
        Dim strInputStatus As Object
        Dim strInputName As Object
        Dim strSystemWorkID As Object
        Dim withCount As Integer
        Dim picControl As DevExpress.XtraEditors.PictureEdit
        Dim arrayStringSplit_PictureEditTag() As String

        strArrayLog4Status = paLog4Status.ToCharArray()
        strArrayLog2Status = paLog2Status.ToCharArray()

        ' Both checks must pass: paLog4Status must be 8 or 16 characters long and paLog2Status
        ' exactly 4. Otherwise nothing is updated.
        If paLog4Status.Length <> "8" And paLog4Status.Length <> "16" Then Exit Sub

        If paLog2Status.Length <> "4" Then Exit Sub

        Try
            gvMapMoInput.BeginUpdate()
            gvMapMoInput.BeginDataUpdate()
            gvMapMoInput.ActiveFilterEnabled = False

            For i = 0 To gvMapMoInput.DataRowCount - 1 Step 1
                gvMapMoInput.ExpandMasterRow(i, 0)

                strSystemWorkID = gvMapMoInput.GetRowCellValue(i, "SystemWorkID")
                strDeviceID = gvMapMoInput.GetRowCellValue(i, "DeviceID")
                strBoardType = gvMapMoInput.GetRowCellValue(i, "ExpBoardType")
                strBoardIndex = gvMapMoInput.GetRowCellValue(i, "ExpBoardIndex")
                strInputID = gvMapMoInput.GetRowCellValue(i, "InputID")
                strInputStatusType = gvMapMoInput.GetRowCellValue(i, "InputStatusType")
                strInputStatus = gvMapMoInput.GetRowCellValue(i, "InputStatus")
                strInputName = gvMapMoInput.GetRowCellValue(i, "InputName")

                If strSystemWorkID = paSystemWorkID And strDeviceID = paDeviceID And strBoardType = "" And strBoardIndex = "" Then
                    If strInputStatusType = 0 Then
                        ' InputID is one-based. An ID beyond the string's length throws and ends
                        ' the refresh through the Catch.
                        strTempInputStatus = strArrayLog4Status(CInt(strInputID) - 1)
                        Select Case strTempInputStatus
                            Case "0"
                                strInpStatus = itm0250
                            Case "1"
                                strInpStatus = itm0251
                            Case "2"
                                strInpStatus = itm0252
                            Case "3"
                                strInpStatus = itm0253
                            Case Else
                                strInpStatus = ""
                        End Select
                    Else
                        ' Two-state inputs index a 4-character string, so only InputIDs 1 to 4 are
                        ' valid here.
                        strTempInputStatus = strArrayLog2Status(CInt(strInputID) - 1)
                        Select Case strTempInputStatus
                            Case "0"
                                strInpStatus = itm0250
                            Case "1"
                                strInpStatus = itm0251
                            Case Else
                                strInpStatus = ""
                        End Select
                    End If

                    ' Writes the text that gvMapMoInput_RowCellStyle later colors.
                    gvMapMoInput.SetRowCellValue(i, "InputStatus", strInpStatus)

                    'Search PictureEdit on Map
                    withCount = peMapMo.Controls.Count

                    ' Same icon search as for outputs: visible PictureEdits whose Tag prefix
                    ' before "◆" equals InputName.
                    For j = 0 To (withCount - 1) Step 1
                        picControl = peMapMo.Controls(j)
                        If picControl.Visible Then
                            strPicInputName = CStr(picControl.Tag)
                            arrayStringSplit_PictureEditTag = strPicInputName.Split("◆"c)
                            strPicInputName = arrayStringSplit_PictureEditTag(0).ToString

                            If strPicInputName = strInputName Then
                                Dim oldImage As System.Drawing.Image = picControl.Image
                                ' The icon follows the raw character, not the input type: "0"
                                ' shows OFF, "1" ON, "2" CUT, "3" SHRT, and anything else falls
                                ' back to OFF.
                                Select Case strTempInputStatus
                                    Case "0"
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "INP_OFF.png")

                                    Case "1"
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "INP_ON.png")

                                    Case "2"
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "INP_CUT.png")

                                    Case "3"
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "INP_SHRT.png")

                                    Case Else
                                        picControl.Image = New System.Drawing.Bitmap(Me.GetType, "INP_OFF.png")

                                End Select
                                ' Disposes the replaced image once it is no longer shown.
                                If oldImage IsNot Nothing AndAlso oldImage IsNot picControl.Image Then oldImage.Dispose()

                                ' Leaves only the control scan, so just the first matching icon is
                                ' updated and the row loop continues.
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next

            ' Restores the filter and ends the updates that were started before the loop.
            gvMapMoInput.ActiveFilterEnabled = True
            gvMapMoInput.EndDataUpdate()
            gvMapMoInput.EndUpdate()

        Catch ex As Exception
            ' Same restore on failure, so the input grid is not left suspended.
            gvMapMoInput.ActiveFilterEnabled = True
            gvMapMoInput.EndDataUpdate()
            gvMapMoInput.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Colors only InputStatus cells in data rows. itm0251 gets red text, itm0252 and itm0253 get a
    ''' red background, and every other value, including empty, takes the title label's colors.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub gvMapMoInput_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvMapMoInput.RowCellStyle
        Try
            Dim view As GridView = CType(sender, GridView)
            If (e.RowHandle >= 0) And e.Column.FieldName = "InputStatus" Then
                Dim newRow As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns("InputStatus"))
                Select Case newRow
                    Case itm0250
                        e.Appearance.ForeColor = Me.lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                    Case itm0251   '<< TERM: Cut >>
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                    Case itm0252   '<< TERM: SHRT >>
                        e.Appearance.ForeColor = Me.lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = Color.Red
                    Case itm0253 '<< TERM: FIRE >>
                        e.Appearance.ForeColor = Me.lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = Color.Red
                    Case Else
                        e.Appearance.ForeColor = Me.lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = Me.lbMapViewTitle.BackColor
                End Select
            End If
        Catch ex As Exception
            'Do nothing!
        End Try
    End Sub
#End Region

End Class
