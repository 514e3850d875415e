' Keeps the output-operation editors of the event setup form in step with their grids and the
' database, for four device kinds: controller, reader, input and input link. Grid click and focus
' events copy the focused row's cells into the matching combo boxes, and they turn Apply and
' Remove on or off according to whether a row exists. DisplaySelectedGlobalOutputData resolves an
' output name to a device ID and output ID. It then reads that output's stored timing for the
' current event and loads it into the editors chosen by a device type string. The two Enable
' methods empty the reader or input editor groups when disabling and set their buttons to match
' the flag.
Imports System.Data.OleDb

Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports CyteTecon

Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Set Output Operation"

    ''' <summary>
    ''' Clears the reader local and global output fields only when disabling. Enabling leaves the
    ''' current text in place, so the buttons can be turned back on without losing what is shown.
    ''' Apply and Remove follow blnEnable in both cases.
    ''' </summary>
    Private Sub OutputOperationEnableReader(ByVal blnEnable As Boolean)

        If blnEnable = False Then

            cbeRdLocalOutputID.Text = ""
            teRdLocalOutputName.Text = ""
            cbeRdLocalOPMode.Text = ""
            cbeRdLocalOPTimeON.Text = ""
            cbeRdLocalOPTimeOFF.Text = ""
            cbeRdLocalOPCount.Text = ""

            cbeRdGlobalOutput.Text = ""
            cbeRdGlobalOPMode.Text = ""
            cbeRdGlobalOPTimeON.Text = ""
            cbeRdGlobalOPTimeOFF.Text = ""
            cbeRdGlobalOPCount.Text = ""

        End If

        btRdLocalOPApply.Enabled = blnEnable
        btRdGlobalOPApply.Enabled = blnEnable
        btRdGlobalOPRemove.Enabled = blnEnable

    End Sub

    ''' <summary>
    ''' Does for the input page what OutputOperationEnableReader does for the reader page, over four
    ''' editor groups: local, global, local link and global link. Passing False blanks all
    ''' twenty-two fields (6 + 5 + 6 + 5) and disables all six buttons. Passing True only enables
    ''' the buttons.
    ''' </summary>
    Private Sub OutputOperationEnableInput(ByVal blnEnable As Boolean)

        If blnEnable = False Then

            cbeInLocalOPOutputID.Text = ""
            teInLocalOutputName.Text = ""
            cbeInLocalOPMode.Text = ""
            cbeInLocalOPTimeON.Text = ""
            cbeInLocalOPTimeOFF.Text = ""
            cbeInLocalOPCount.Text = ""

            cbeInGlobalOutput.Text = ""
            cbeInGlobalOPMode.Text = ""
            cbeInGlobalOPTimeON.Text = ""
            cbeInGlobalOPTimeOFF.Text = ""
            cbeInGlobalOPCount.Text = ""

            cbeInLocalLinkOPOutputID.Text = ""
            teInLocalLinkOutputName.Text = ""
            cbeInLocalLinkOPMode.Text = ""
            cbeInLocalLinkOPTimeON.Text = ""
            cbeInLocalLinkOPTimeOFF.Text = ""
            cbeInLocalLinkOPCount.Text = ""

            cbeInGlobalLinkOutput.Text = ""
            cbeInGlobalLinkOPMode.Text = ""
            cbeInGlobalLinkOPTimeON.Text = ""
            cbeInGlobalLinkOPTimeOFF.Text = ""
            cbeInGlobalLinkOPCount.Text = ""

        End If

        btInLocalOPApply.Enabled = blnEnable
        btInGlobalOPApply.Enabled = blnEnable
        btInGlobalOPRemove.Enabled = blnEnable

        btInLocalLinkOPApply.Enabled = blnEnable
        btInGlobalLinkOPApply.Enabled = blnEnable
        btInGlobalLinkOPRemove.Enabled = blnEnable

    End Sub

    ''' <summary>
    ''' Loads the stored mode, ON time, OFF time and count of one global output for the current
    ''' event into the editors picked by paDeviceType (CONTROLLER, READER, INPUT or INPUT_LINK). Any
    ''' other type string changes no editor at the end. The output is found by its name rather than
    ''' by ID, so the name must match a row in System_Device_Output. The device filter in both
    ''' queries comes from the form's m_DeviceID field.
    ''' </summary>
    Private Sub DisplaySelectedGlobalOutputData(ByVal paSystemWorkID As String, _
                                                ByVal paDeviceID As String, _
                                                ByVal paEventType As String, _
                                                ByVal paEventID As String, _
                                                ByVal paEventNo As String, _
                                                ByVal paOutputName As String, _
                                                ByVal paDeviceType As String)

        Dim cmdGetGlobal As OleDbDataReader

        Dim strSQL As String
        Dim rdCmd As OleDbDataReader

        Dim strGlobalDeviceID As String = ""
        Dim strGlobalOutputID As String = ""

        ' These defaults are used when no timing row is found or the name lookup returns no
        ' reader: mode 3, and zero for ON time, OFF time and count. Because they end up as
        ' SelectedIndex values, mode 3 selects the fourth combo item and the others select the
        ' first.
        Dim strGlobalOutputMode As String = "3"
        Dim strGlobalOutputONTime As String = "0"
        Dim strGlobalOutputOFFTime As String = "0"
        Dim strGlobalOutputCount As String = "0"

        ' Single quotes in the name are doubled so the value stays inside the N'...' literal. For
        ' example, Door's becomes Door''s.
        cmdGetGlobal = DatabaseHelper.cmdExcuteReader("SELECT * FROM System_Device_Output WHERE OutputName = N'" & Replace(paOutputName, "'", "''") & "'")

        ' When this reader is Nothing, both queries are skipped and the Remove buttons keep their
        ' state. The editors below still receive the defaults.
        If Not cmdGetGlobal Is Nothing Then

            ' If several outputs share the name, the last row read supplies both IDs.
            While cmdGetGlobal.Read()

                ' CInt followed by CStr normalises the stored value, so " 007 " becomes "7" before
                ' it goes into the next query. A non-numeric value raises a conversion exception
                ' out of this method.
                strGlobalDeviceID = CStr(CInt(Trim(cmdGetGlobal.Item("DeviceID").ToString)))
                strGlobalOutputID = CStr(CInt(Trim(cmdGetGlobal.Item("OutputID").ToString)))

            End While

            cmdGetGlobal.Close()

            ' Input-link timings live in a separate table keyed by InputStatusType and InputID
            ' instead of EventType and EventID, and that table has no EventNo filter. On this
            ' branch paEventType and paEventID fill those columns, and paEventNo is not used.
            If paDeviceType <> "INPUT_LINK" Then

                strSQL = "SELECT * FROM System_Device_Event_Global_Output_Time"
                strSQL = strSQL & " WHERE"
                strSQL = strSQL & "     SystemWorkID = N'" & Replace(paSystemWorkID, "'", "''") & "'"
                strSQL = strSQL & "     AND DeviceID = N'" & m_DeviceID & "'"
                strSQL = strSQL & "     AND EventType = N'" & Replace(paEventType, "'", "''") & "'"
                strSQL = strSQL & "     AND EventID = N'" & Replace(paEventID, "'", "''") & "'"
                strSQL = strSQL & "     AND EventNo = N'" & Replace(paEventNo, "'", "''") & "'"
                strSQL = strSQL & "     AND GlobalDeviceID = N'" & strGlobalDeviceID & "'"
                strSQL = strSQL & "     AND GlobalOutputID = N'" & strGlobalOutputID & "'"

            Else

                strSQL = "SELECT * FROM System_Device_Event_Input_Global_Link_Output_Time"
                strSQL = strSQL & " WHERE"
                strSQL = strSQL & "     SystemWorkID = N'" & Replace(paSystemWorkID, "'", "''") & "'"
                strSQL = strSQL & "     AND DeviceID = N'" & m_DeviceID & "'"
                strSQL = strSQL & "     AND InputStatusType = N'" & Replace(paEventType, "'", "''") & "'"
                strSQL = strSQL & "     AND InputID = N'" & Replace(paEventID, "'", "''") & "'"
                strSQL = strSQL & "     AND GlobalDeviceID = N'" & strGlobalDeviceID & "'"
                strSQL = strSQL & "     AND GlobalOutputID = N'" & strGlobalOutputID & "'"

            End If

            rdCmd = DatabaseHelper.cmdExcuteReader(strSQL)

            If Not rdCmd Is Nothing Then

                ' Each matching row overwrites the four values, so the last row wins. With no
                ' rows, the defaults set above remain.
                While rdCmd.Read()

                    strGlobalOutputMode = Trim(rdCmd.Item("GlobalOutputMode").ToString)
                    strGlobalOutputONTime = Trim(rdCmd.Item("GlobalOutputONTime").ToString)
                    strGlobalOutputOFFTime = Trim(rdCmd.Item("GlobalOutputOFFTime").ToString)
                    strGlobalOutputCount = Trim(rdCmd.Item("GlobalOutputOperationCount").ToString)

                End While

                rdCmd.Close()

                ' Remove is enabled as soon as the query returns a reader, independent of how many
                ' rows it held.
                Select Case paDeviceType

                    Case "CONTROLLER"
                        btCoGlobalOpRemove.Enabled = True

                    Case "READER"
                        btRdGlobalOPRemove.Enabled = True

                    Case "INPUT"
                        btInGlobalOPRemove.Enabled = True

                    Case "INPUT_LINK"
                        btInGlobalLinkOPRemove.Enabled = True

                End Select

            Else

                ' When the timing query yields no reader, Remove is disabled for the given device
                ' type.
                Select Case paDeviceType

                    Case "CONTROLLER"
                        btCoGlobalOpRemove.Enabled = False

                    Case "READER"
                        btRdGlobalOPRemove.Enabled = False

                    Case "INPUT"
                        btInGlobalOPRemove.Enabled = False

                    Case "INPUT_LINK"
                        btInGlobalLinkOPRemove.Enabled = False

                End Select


            End If

            If Not rdCmd Is Nothing Then rdCmd.Close()

        End If

        ' This block runs even when the name lookup returned no reader, so the editors always get
        ' either stored values or the defaults. Visual Basic converts the strings to integers on
        ' assignment to SelectedIndex. Each combo's item order therefore has to line up with the
        ' stored codes: an ON time of "2" selects the third item. Apply is enabled for the device
        ' type whichever source supplied the values.
        Select Case paDeviceType

            Case "CONTROLLER"

                cbeCoGlobalOPMode.SelectedIndex = strGlobalOutputMode
                cbeCoGlobalOPTimeON.SelectedIndex = strGlobalOutputONTime
                cbeCoGlobalOPTimeOFF.SelectedIndex = strGlobalOutputOFFTime
                cbeCoGlobalOPCount.SelectedIndex = strGlobalOutputCount
                btCoGlobalOpApply.Enabled = True

            Case "READER"

                cbeRdGlobalOPMode.SelectedIndex = strGlobalOutputMode
                cbeRdGlobalOPTimeON.SelectedIndex = strGlobalOutputONTime
                cbeRdGlobalOPTimeOFF.SelectedIndex = strGlobalOutputOFFTime
                cbeRdGlobalOPCount.SelectedIndex = strGlobalOutputCount
                btRdGlobalOPApply.Enabled = True

            Case "INPUT"

                cbeInGlobalOPMode.SelectedIndex = strGlobalOutputMode
                cbeInGlobalOPTimeON.SelectedIndex = strGlobalOutputONTime
                cbeInGlobalOPTimeOFF.SelectedIndex = strGlobalOutputOFFTime
                cbeInGlobalOPCount.SelectedIndex = strGlobalOutputCount
                btInGlobalOPApply.Enabled = True

            Case "INPUT_LINK"

                cbeInGlobalLinkOPMode.SelectedIndex = strGlobalOutputMode
                cbeInGlobalLinkOPTimeON.SelectedIndex = strGlobalOutputONTime
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = strGlobalOutputOFFTime
                cbeInGlobalLinkOPCount.SelectedIndex = strGlobalOutputCount
                btInGlobalLinkOPApply.Enabled = True

        End Select


    End Sub

    ''' <summary>
    ''' Focus changes and clicks on each local grid both call the same Show routine, so the local
    ''' editors follow the focused row however it was reached.
    ''' </summary>
    Private Sub gvCoLocalOP_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvCoLocalOP.FocusedRowChanged
        ShowCoLocalOP()
    End Sub

    Private Sub gvRdLocalOP_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvRdLocalOP.FocusedRowChanged
        ShowRdLocalOP()
    End Sub

    Private Sub gvInLocalOP_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvInLocalOP.FocusedRowChanged
        ShowInLocalOP()
    End Sub

    Private Sub gvInLocalLinkOP_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvInLocalLinkOP.FocusedRowChanged
        ShowInLocalLinkOP()
    End Sub

    ''' <summary>
    ''' Click also routes here, so clicking the row that is already focused still refreshes the
    ''' editors even though the focus does not change.
    ''' </summary>
    Private Sub grdCoLocalOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdCoLocalOP.Click
        ShowCoLocalOP()
    End Sub

    Private Sub grdRdLocalOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdRdLocalOP.Click
        ShowRdLocalOP()
    End Sub

    Private Sub grdInLocalOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdInLocalOP.Click
        ShowInLocalOP()
    End Sub

    Private Sub grdInLocalLinkOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdInLocalLinkOP.Click
        ShowInLocalLinkOP()
    End Sub

    ''' <summary>
    ''' Global grids hold output name, mode, ON time, OFF time and count in columns 3 to 7, and
    ''' columns 0 to 2 are not read here. An empty grid disables Apply and Remove. Any exception
    ''' while reading cells is swallowed. Fields set before the failing cell keep their new text,
    ''' and the two buttons keep their previous state.
    ''' </summary>
    Private Sub grdCoGlobalOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdCoGlobalOP.Click

        If Me.gvCoGlobalOP.DataRowCount > 0 Then

            Try
                ' Text is set here rather than SelectedIndex, so each combo shows the cell's text
                ' exactly as the grid holds it.
                Me.cbeCoGlobalOutput.Text = Me.gvCoGlobalOP.GetRowCellValue(Me.gvCoGlobalOP.FocusedRowHandle, Me.gvCoGlobalOP.Columns(3)).ToString()
                Me.cbeCoGlobalOPMode.Text = Me.gvCoGlobalOP.GetRowCellValue(Me.gvCoGlobalOP.FocusedRowHandle, Me.gvCoGlobalOP.Columns(4)).ToString()
                Me.cbeCoGlobalOPTimeON.Text = Me.gvCoGlobalOP.GetRowCellValue(Me.gvCoGlobalOP.FocusedRowHandle, Me.gvCoGlobalOP.Columns(5)).ToString()
                Me.cbeCoGlobalOPTimeOFF.Text = Me.gvCoGlobalOP.GetRowCellValue(Me.gvCoGlobalOP.FocusedRowHandle, Me.gvCoGlobalOP.Columns(6)).ToString()
                Me.cbeCoGlobalOPCount.Text = Me.gvCoGlobalOP.GetRowCellValue(Me.gvCoGlobalOP.FocusedRowHandle, Me.gvCoGlobalOP.Columns(7)).ToString()
                btCoGlobalOpApply.Enabled = True
                btCoGlobalOpRemove.Enabled = True

            Catch ex As Exception

            End Try


        Else

            btCoGlobalOpApply.Enabled = False
            btCoGlobalOpRemove.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same column layout and button rules as grdCoGlobalOP_Click, applied to the reader global
    ''' grid and its editors.
    ''' </summary>
    Private Sub grdRdGlobalOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdRdGlobalOP.Click

        If gvRdGlobalOP.DataRowCount > 0 Then

            Try
                Me.cbeRdGlobalOutput.Text = Me.gvRdGlobalOP.GetRowCellValue(Me.gvRdGlobalOP.FocusedRowHandle, Me.gvRdGlobalOP.Columns(3)).ToString()
                Me.cbeRdGlobalOPMode.Text = Me.gvRdGlobalOP.GetRowCellValue(Me.gvRdGlobalOP.FocusedRowHandle, Me.gvRdGlobalOP.Columns(4)).ToString()
                Me.cbeRdGlobalOPTimeON.Text = Me.gvRdGlobalOP.GetRowCellValue(Me.gvRdGlobalOP.FocusedRowHandle, Me.gvRdGlobalOP.Columns(5)).ToString()
                Me.cbeRdGlobalOPTimeOFF.Text = Me.gvRdGlobalOP.GetRowCellValue(Me.gvRdGlobalOP.FocusedRowHandle, Me.gvRdGlobalOP.Columns(6)).ToString()
                Me.cbeRdGlobalOPCount.Text = Me.gvRdGlobalOP.GetRowCellValue(Me.gvRdGlobalOP.FocusedRowHandle, Me.gvRdGlobalOP.Columns(7)).ToString()
                btRdGlobalOPApply.Enabled = True
                btRdGlobalOPRemove.Enabled = True

            Catch ex As Exception

            End Try

        Else

            btRdGlobalOPApply.Enabled = False
            btRdGlobalOPRemove.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same column layout and button rules as grdCoGlobalOP_Click, applied to the input global
    ''' grid.
    ''' </summary>
    Private Sub grdInGlobalOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdInGlobalOP.Click

        If gvInGlobalOP.DataRowCount > 0 Then

            Try
                Me.cbeInGlobalOutput.Text = Me.gvInGlobalOP.GetRowCellValue(Me.gvInGlobalOP.FocusedRowHandle, Me.gvInGlobalOP.Columns(3)).ToString()
                Me.cbeInGlobalOPMode.Text = Me.gvInGlobalOP.GetRowCellValue(Me.gvInGlobalOP.FocusedRowHandle, Me.gvInGlobalOP.Columns(4)).ToString()
                Me.cbeInGlobalOPTimeON.Text = Me.gvInGlobalOP.GetRowCellValue(Me.gvInGlobalOP.FocusedRowHandle, Me.gvInGlobalOP.Columns(5)).ToString()
                Me.cbeInGlobalOPTimeOFF.Text = Me.gvInGlobalOP.GetRowCellValue(Me.gvInGlobalOP.FocusedRowHandle, Me.gvInGlobalOP.Columns(6)).ToString()
                Me.cbeInGlobalOPCount.Text = Me.gvInGlobalOP.GetRowCellValue(Me.gvInGlobalOP.FocusedRowHandle, Me.gvInGlobalOP.Columns(7)).ToString()
                btInGlobalOPApply.Enabled = True
                btInGlobalOPRemove.Enabled = True

            Catch ex As Exception

            End Try

        Else

            btInGlobalOPApply.Enabled = False
            btInGlobalOPRemove.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same column layout and button rules as grdCoGlobalOP_Click, applied to the input global link
    ''' grid and its editors.
    ''' </summary>
    Private Sub grdInGlobalLinkOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdInGlobalLinkOP.Click

        If gvInGlobalLinkOP.DataRowCount > 0 Then

            Try
                Me.cbeInGlobalLinkOutput.Text = Me.gvInGlobalLinkOP.GetRowCellValue(Me.gvInGlobalLinkOP.FocusedRowHandle, Me.gvInGlobalLinkOP.Columns(3)).ToString()
                Me.cbeInGlobalLinkOPMode.Text = Me.gvInGlobalLinkOP.GetRowCellValue(Me.gvInGlobalLinkOP.FocusedRowHandle, Me.gvInGlobalLinkOP.Columns(4)).ToString()
                Me.cbeInGlobalLinkOPTimeON.Text = Me.gvInGlobalLinkOP.GetRowCellValue(Me.gvInGlobalLinkOP.FocusedRowHandle, Me.gvInGlobalLinkOP.Columns(5)).ToString()
                Me.cbeInGlobalLinkOPTimeOFF.Text = Me.gvInGlobalLinkOP.GetRowCellValue(Me.gvInGlobalLinkOP.FocusedRowHandle, Me.gvInGlobalLinkOP.Columns(6)).ToString()
                Me.cbeInGlobalLinkOPCount.Text = Me.gvInGlobalLinkOP.GetRowCellValue(Me.gvInGlobalLinkOP.FocusedRowHandle, Me.gvInGlobalLinkOP.Columns(7)).ToString()
                btInGlobalLinkOPApply.Enabled = True
                btInGlobalLinkOPRemove.Enabled = True

            Catch ex As Exception

            End Try

        Else

            btInGlobalLinkOPApply.Enabled = False
            btInGlobalLinkOPRemove.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Local grids use columns 0 to 5 for output ID, name, mode, ON time, OFF time and count, a
    ''' different layout from the global grids. Apply is enabled before the Try, so it stays on even
    ''' if reading the focused row raises an exception. In that case the fields already filled keep
    ''' their new text.
    ''' </summary>
    Private Sub ShowCoLocalOP()

        btCoLocalOpApply.Enabled = True

        Try
            Me.cbeCoLocalOutputID.Text = Me.gvCoLocalOP.GetRowCellValue(Me.gvCoLocalOP.FocusedRowHandle, Me.gvCoLocalOP.Columns(0)).ToString()
            Me.teCoLocalOutputName.Text = Me.gvCoLocalOP.GetRowCellValue(Me.gvCoLocalOP.FocusedRowHandle, Me.gvCoLocalOP.Columns(1)).ToString()
            Me.cbeCoLocalOPMode.Text = Me.gvCoLocalOP.GetRowCellValue(Me.gvCoLocalOP.FocusedRowHandle, Me.gvCoLocalOP.Columns(2)).ToString()
            Me.cbeCoLocalOPTimeON.Text = Me.gvCoLocalOP.GetRowCellValue(Me.gvCoLocalOP.FocusedRowHandle, Me.gvCoLocalOP.Columns(3)).ToString()
            Me.cbeCoLocalOPTimeOFF.Text = Me.gvCoLocalOP.GetRowCellValue(Me.gvCoLocalOP.FocusedRowHandle, Me.gvCoLocalOP.Columns(4)).ToString()
            Me.cbeCoLocalOPCount.Text = Me.gvCoLocalOP.GetRowCellValue(Me.gvCoLocalOP.FocusedRowHandle, Me.gvCoLocalOP.Columns(5)).ToString()
            btCoLocalOpApply.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same column layout and button handling as ShowCoLocalOP. It fills the reader local editors,
    ''' which OutputOperationEnableReader clears when disabling.
    ''' </summary>
    Private Sub ShowRdLocalOP()

        btRdLocalOPApply.Enabled = True

        Try
            Me.cbeRdLocalOutputID.Text = Me.gvRdLocalOP.GetRowCellValue(Me.gvRdLocalOP.FocusedRowHandle, Me.gvRdLocalOP.Columns(0)).ToString()
            Me.teRdLocalOutputName.Text = Me.gvRdLocalOP.GetRowCellValue(Me.gvRdLocalOP.FocusedRowHandle, Me.gvRdLocalOP.Columns(1)).ToString()
            Me.cbeRdLocalOPMode.Text = Me.gvRdLocalOP.GetRowCellValue(Me.gvRdLocalOP.FocusedRowHandle, Me.gvRdLocalOP.Columns(2)).ToString()
            Me.cbeRdLocalOPTimeON.Text = Me.gvRdLocalOP.GetRowCellValue(Me.gvRdLocalOP.FocusedRowHandle, Me.gvRdLocalOP.Columns(3)).ToString()
            Me.cbeRdLocalOPTimeOFF.Text = Me.gvRdLocalOP.GetRowCellValue(Me.gvRdLocalOP.FocusedRowHandle, Me.gvRdLocalOP.Columns(4)).ToString()
            Me.cbeRdLocalOPCount.Text = Me.gvRdLocalOP.GetRowCellValue(Me.gvRdLocalOP.FocusedRowHandle, Me.gvRdLocalOP.Columns(5)).ToString()
            btRdLocalOPApply.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
