' Drives the door and door-lock grids of the map view. Style handlers colour rows and cells from
' the status texts the grids show. Click handlers ask for confirmation, then send relay, output or
' arm commands through the upload helpers. DisplayDoorLockStatus writes fresh output states into
' the lock grid and swaps the matching icons on the map picture. Every decision compares a cell's
' display text with the itm status strings, so what a status column displays and those strings
' must stay in step. The style handlers only read the grid, while DisplayDoorLockStatus writes
' OutputStatus, which the lock grid's RowCellStyle then recolours.
Imports DevExpress.XtraLayout.Utils


Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    '//===================================================
    '//表格列樣式更改 
    '//===================================================
    Private Sub gvMapMoDoor_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvMapMoDoor.RowStyle
        ' Any error while reading cells is ignored so one bad row cannot stop the grid from
        ' drawing; that row then keeps its default appearance.
        Try
            Dim aGridView As GridView = CType(sender, GridView)
            Dim DoorContactStatusText As String
            Dim DoorRelayStatusText As String
            Dim DoorArmStatusText As String

            ' Negative handles are group or other non-data rows that have no status cells, so only
            ' data rows are styled.
            If e.RowHandle >= 0 Then
                ' Display text, not the underlying value, is read because the itm strings are what
                ' these columns show.
                DoorContactStatusText = aGridView.GetRowCellDisplayText(e.RowHandle, aGridView.Columns("DoorContactStatus"))
                DoorRelayStatusText = aGridView.GetRowCellDisplayText(e.RowHandle, aGridView.Columns("DoorRelayStatus"))
                DoorArmStatusText = aGridView.GetRowCellDisplayText(e.RowHandle, aGridView.Columns("DoorArmStatus"))

                ' An armed door whose contact is not ready and whose relay is not off gets a red
                ' row. The cell colours are set per cell in gvMapMoDoor_RowCellStyle.
                If (DoorArmStatusText = itm0201) And (DoorContactStatusText <> itm0150) And (DoorRelayStatusText <> itm0160) Then
                    ' Example: armed (itm0201), contact short (itm0152) and relay on (itm0161)
                    ' turns the row red; the same door with relay off (itm0160) or contact ready
                    ' (itm0150) does not match this rule.
                    e.Appearance.BackColor = Color.Red
                End If

                ' Second red case, checked without the arm state: contact open (itm0151) while the
                ' relay shows off (itm0160), so an unarmed door can also get a red row.
                If (DoorContactStatusText = itm0151) And (DoorRelayStatusText = itm0160) Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If
        Catch
        End Try
    End Sub

    '//===================================================
    '//表格列樣式更改 
    '//===================================================
    Private Sub gvMapMoDoor_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvMapMoDoor.RowCellStyle
        Try
            Dim aGridView As GridView = CType(sender, GridView)
            Dim DoorContactStatusText As String
            Dim DoorRelayStatusText As String
            Dim DoorArmStatusText As String

            ' Only the three status columns are restyled and other cells keep the row appearance.
            ' All three texts are read even when one column is painted, because the red-row check
            ' at the end needs them all.
            If e.RowHandle >= 0 And (e.Column.FieldName = "DoorContactStatus" Or e.Column.FieldName = "DoorRelayStatus" Or e.Column.FieldName = "DoorArmStatus") Then
                DoorContactStatusText = aGridView.GetRowCellDisplayText(e.RowHandle, aGridView.Columns("DoorContactStatus"))
                DoorRelayStatusText = aGridView.GetRowCellDisplayText(e.RowHandle, aGridView.Columns("DoorRelayStatus"))
                DoorArmStatusText = aGridView.GetRowCellDisplayText(e.RowHandle, aGridView.Columns("DoorArmStatus"))

                ' Each column is coloured from its own text, and unknown texts fall back to the
                ' map title label colours so the cells match the map view.
                Select Case e.Column.FieldName
                    Case "DoorContactStatus"
                        Select Case DoorContactStatusText
                            Case itm0150  '//準備
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                                e.Appearance.BackColor = lbMapViewTitle.BackColor
                            Case itm0151  '//開路
                                e.Appearance.ForeColor = Color.Red
                                e.Appearance.BackColor = lbMapViewTitle.BackColor
                            ' Short and fault both get a red background, while open only gets red
                            ' text on the normal background.
                            Case itm0152  '//短路
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                                e.Appearance.BackColor = Color.Red
                            Case itm0153  '//故障
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                                e.Appearance.BackColor = Color.Red
                            Case Else
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                                e.Appearance.BackColor = lbMapViewTitle.BackColor
                        End Select
                    Case "DoorRelayStatus"
                        ' The relay cases set only ForeColor, so this cell's background comes from
                        ' the row, including the red set by RowStyle.
                        Select Case DoorRelayStatusText
                            Case itm0160  '//斷電
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                            Case itm0161   '//通電 
                                e.Appearance.ForeColor = Color.Red
                            Case Else
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                        End Select
                    Case "DoorArmStatus"
                        Select Case DoorArmStatusText
                            ' Armed text is yellow; itm0200 and any other text use the title
                            ' colour.
                            Case itm0201
                                e.Appearance.ForeColor = Color.Yellow
                            Case itm0200
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                            Case Else
                                e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                        End Select
                End Select

                ' On a row that RowStyle paints red, the cell texts fall back to the title colour
                ' so they stay readable on red.
                If ((DoorArmStatusText = itm0201) And (DoorContactStatusText <> itm0150) And (DoorRelayStatusText <> itm0160)) Or _
                    ((DoorContactStatusText = itm0151) And (DoorRelayStatusText = itm0160)) Then
                    e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                End If
            End If
        Catch
        End Try
    End Sub

    '//===================================================
    '//表格顯示
    '//===================================================
    Private Sub gvMapMoDoor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvMapMoDoor.Click
        ' Acts on whichever cell has focus when the grid is clicked. The focused column chooses
        ' between relay and arm commands, and the focused row's display text chooses the
        ' direction.
        Dim aGridView As GridView = CType(sender, GridView)
        Dim ArmOperationValue As String
        Dim DoorName As String
        Dim DoorRelayStatusText As String
        Dim DoorArmStatusText As String
        Dim CmdText As String
        Dim ActionStatus As String
        Dim OPCommand As String
        Dim paValueA As String
        Dim paValueB As String
        Dim paValueC As String
        Dim paValue As String
        Dim iRelutVal As MsgBoxResult
        Dim DevicesPropertyID As String
        Dim OperationValue As String
        '//===================================================
        Dim iColumnName As String
        ' A click outside the relay and arm columns matches no case and sends nothing.
        iColumnName = aGridView.FocusedColumn.FieldName
        '//===================================================
        Select Case iColumnName
            '//===================================================
            '//Relay
            '//===================================================
            Case "DoorRelayStatus"
                ' Both texts come from the focused row; DoorName only labels the confirmation
                ' prompt.
                DoorRelayStatusText = aGridView.GetRowCellDisplayText(aGridView.FocusedRowHandle, aGridView.Columns("DoorRelayStatus"))
                DoorName = aGridView.GetRowCellDisplayText(aGridView.FocusedRowHandle, aGridView.Columns("DoorName"))
                Select Case DoorRelayStatusText
                    Case itm0160  '//0斷電
                        ' The prompt reads "door name - message". Answering No leaves the method
                        ' before any command is sent.
                        ActionStatus = DoorName + " - " + msg1501
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        OPCommand = "OPC0"
                        ' Relay shown off (itm0160) sends 1 and 65535 with True. These numbers go
                        ' into String variables and reach the helper by implicit conversion.
                        OperationValue = 1
                        paValue = 65535
                        UploadOutputOperationCommandToDevice(gvMapMoDoor, OperationValue, paValue, True)

                    Case itm0161  '//1通電 
                        ActionStatus = DoorName + " - " + msg1502
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        OPCommand = "OPC0"
                        ' Relay shown on (itm0161) sends 0 and 0, and unlike the off case passes
                        ' False as the last argument.
                        paValueC = 0
                        paValueB = 0
                        UploadOutputOperationCommandToDevice(gvMapMoDoor, paValueC, paValueB, False)
                End Select
                '//===================================================
                '//Arm
                '//===================================================
            Case "DoorArmStatus"
                ' Same confirm-then-send pattern as the relay branch, using the arm column.
                DoorArmStatusText = aGridView.GetRowCellDisplayText(aGridView.FocusedRowHandle, aGridView.Columns("DoorArmStatus"))
                DoorName = aGridView.GetRowCellDisplayText(aGridView.FocusedRowHandle, aGridView.Columns("DoorName"))
                Select Case DoorArmStatusText
                    Case itm0201  '//0設定
                        ActionStatus = DoorName + " - " + msg1506
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        ' Both arm branches send command code RDD4 and differ only in the value: 1
                        ' when the text is itm0201 and 0 when the text is empty. Any other text
                        ' sends nothing.
                        OPCommand = "RDD4"
                        paValue = 1
                        UploadArmDisarmCommandToDevice(gvMapMoDoor, OPCommand, paValue)

                    Case ""  '//1解除 
                        ActionStatus = DoorName + " - " + msg1505
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        OPCommand = "RDD4"
                        paValue = 0
                        UploadArmDisarmCommandToDevice(gvMapMoDoor, OPCommand, paValue)
                End Select
        End Select

    End Sub

    '//===================================================
    '//顯示門鎖 Point way
    '//===================================================
    Private Sub DisplayDoorLockStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paExpBoardType As String, ByVal paExpBoardIndex As String, ByVal paLogOutputStatus As String)
        ' Updates the lock-grid rows of one expansion board from an eight-character status string,
        ' one character per output, and refreshes the matching map icon. Example: with "01000000",
        ' a matching row whose OutputID is 2 reads character index 1, which is '1', so it becomes
        ' itm0161 with icon DCLU.png. A row whose OutputID is 1 reads '0' and becomes itm0160 with
        ' icon DCLL.png.
        Dim Index As Integer
        Dim StopIndex As Integer
        Dim SelectedRowHandle As Integer = 0
        Dim actRowHandle As Integer
        Dim aSystemWorkID As Object
        Dim aDeviceID As Object
        Dim aExpBoardType As Object
        Dim aExpBoardIndex As Object
        Dim aOutputID As Object
        Dim aOutputStatus As Object
        Dim aOutputName As Object
        Dim aOutputType As Object
        Dim tmpAccessGrant As String
        Dim tmpDeviceID As String
        Dim FireStatusValue As String
        Dim iReplyCode As Integer

        Dim aNewStatus As String
        Dim OutputStatus As String
        Dim CharList As Char()

        CharList = paLogOutputStatus.ToCharArray
        ' A string of any other length leaves both the grid and the icons unchanged.
        If paLogOutputStatus.Length <> ("8") Then
            Exit Sub
        End If
        '//--------------------------------
        Try
            ' Both update blocks hold back repaints and data refreshes while many cells change;
            ' Finally ends them in reverse order.
            gvMapMoDoorLock.BeginUpdate()
            gvMapMoDoorLock.BeginDataUpdate()
            ' Turning the filter off lets DataRowCount and the row handles cover every row, not
            ' just the visible ones. Finally turns it back on even after an error.
            gvMapMoDoorLock.ActiveFilterEnabled = False

            For actRowHandle = SelectedRowHandle To gvMapMoDoorLock.DataRowCount - 1
                ' The first detail of each visited data row is expanded as the loop reaches it.
                gvMapMoDoorLock.ExpandMasterRow(actRowHandle, 0)

                aSystemWorkID = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "SystemWorkID")
                aDeviceID = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "DeviceID")
                aExpBoardType = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "ExpBoardType")
                aExpBoardIndex = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "ExpBoardIndex")
                aOutputID = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "OutputID")
                aOutputType = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "OutputType")
                aOutputStatus = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "OutputStatus")
                aOutputName = gvMapMoDoorLock.GetRowCellValue(actRowHandle, "OutputName")

                ' A row belongs to this update only when all four key columns match the arguments.
                ' The Object cell values are compared with the String arguments by late-bound
                ' equality.
                If (aSystemWorkID = paSystemWorkID) And (aDeviceID = paDeviceID) And (aExpBoardType = paExpBoardType) And _
                    (aExpBoardIndex = paExpBoardIndex) Then
                    ' OutputID is one-based. An ID outside 1 to 8 throws, and the Catch below ends
                    ' the whole pass, leaving earlier rows already updated.
                    Select Case CharList(CInt(aOutputID) - 1)
                        ' '1' and '2' both count as powered; any other character gives an empty
                        ' status text.
                        Case "0"  '//00 斷電 
                            aNewStatus = itm0160  '//斷電
                        Case "1"  '//01 通電 
                            aNewStatus = itm0161  '//通電 
                        Case "2"  '//20 通電 
                            aNewStatus = itm0161  '//通電 
                        Case Else
                            aNewStatus = ""  '//未知
                    End Select

                    ' Writing the new text makes gvMapMoDoorLock_RowCellStyle recolour the cell on
                    ' the next paint.
                    gvMapMoDoorLock.SetRowCellValue(actRowHandle, "OutputStatus", aNewStatus)
                    Dim iCount As Integer
                    Dim iStep As Integer
                    Dim TagInfo As String
                    Dim pePtr As PictureEdit
                    Dim TagArray As String()

                    ' Scans the controls on peMapMo. CType throws if a child is not a PictureEdit,
                    ' which also ends the pass through the Catch.
                    iCount = peMapMo.Controls.Count
                    For iStep = 0 To iCount - 1
                        pePtr = CType(peMapMo.Controls(iStep), PictureEdit)
                        '*************************************
                        '0 : Door sensor index
                        '*************************************
                        If pePtr.Visible Then
                            ' Only visible icons are matched. The tag holds fields separated by ◆,
                            ' and its first field is compared with the row's OutputName.
                            TagInfo = CType(pePtr.Tag, String)
                            TagArray = TagInfo.Split(("◆"))
                            TagInfo = TagArray(0).ToString
                            If TagInfo = aOutputName Then
                                Dim OldImage As Image = pePtr.Image
                                ' The icon follows the same character as the status: DCLU.png for
                                ' '1' or '2', and DCLL.png for '0' or anything else. Both load as
                                ' resources relative to the form's type.
                                Select Case CharList(CInt(aOutputID) - 1)
                                    Case "0"  '//00 斷電 
                                        pePtr.Image = New Bitmap(Me.GetType(), "DCLL.png")
                                    Case "1"  '//01 通電 
                                        pePtr.Image = New Bitmap(Me.GetType(), "DCLU.png")
                                    Case "2"  '//20 通電 
                                        pePtr.Image = New Bitmap(Me.GetType(), "DCLU.png")
                                    Case Else
                                        pePtr.Image = New Bitmap(Me.GetType(), "DCLL.png")
                                End Select
                                ' The old bitmap is disposed only after the control holds the new
                                ' one, so the control never points at a disposed image.
                                If OldImage IsNot Nothing Then OldImage.Dispose()
                                ' Stops at the first matching icon, so only one icon per output
                                ' name is updated.
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next

        Catch
        Finally
            ' Runs after success or error, so the grid is never left filtered off or stuck in an
            ' update block.
            gvMapMoDoorLock.ActiveFilterEnabled = True
            gvMapMoDoorLock.EndDataUpdate()
            gvMapMoDoorLock.EndUpdate()
        End Try
    End Sub


    '//===================================================
    '//表格列樣式更改 
    '//===================================================
    Private Sub gvMapMoDoorLock_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvMapMoDoorLock.RowCellStyle
        ' Colours only the OutputStatus cell. Powered texts (itm0161, itm0261) get red text, while
        ' off and unknown texts use the title colours. The column may hold either the 016x pair
        ' written by DisplayDoorLockStatus or the 026x pair, so both are recognised.
        Try
            Dim aGridView As GridView = CType(sender, GridView)
            Dim MoDoorLockText As String

            ' Negative handles are not data rows. Other columns keep their default appearance.
            If e.RowHandle >= 0 And e.Column.FieldName = "OutputStatus" Then
                MoDoorLockText = aGridView.GetRowCellDisplayText(e.RowHandle, aGridView.Columns("OutputStatus"))

                Select Case MoDoorLockText
                    Case itm0160  '//斷電（解除)
                        e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = lbMapViewTitle.BackColor
                    Case itm0161  '//通電（聯動)
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = lbMapViewTitle.BackColor
                    Case itm0260  '//斷電（解除)
                        e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = lbMapViewTitle.BackColor
                    Case itm0261  '//通電（聯動)
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = lbMapViewTitle.BackColor
                    Case Else
                        e.Appearance.ForeColor = lbMapViewTitle.ForeColor
                        e.Appearance.BackColor = lbMapViewTitle.BackColor
                End Select
            End If
        Catch
        End Try
    End Sub


    '//===================================================
    '//表格顯示
    '//===================================================
    Private Sub gvMapMoDoorLock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvMapMoDoorLock.Click
        ' Sends an output command for the focused lock row when its OutputStatus cell is clicked.
        ' Clicks in other columns do nothing.
        Dim aGridView As GridView = CType(sender, GridView)
        Dim OperationValue As String
        Dim DeviceCode As String
        Dim DevicesPropertyID As String
        '//===================================================
        Dim iColumnName As String
        iColumnName = aGridView.FocusedColumn.FieldName
        '//===================================================
        Select Case iColumnName
            '//===================================================
            '//門鎖
            '//===================================================
            Case "OutputStatus"
                Dim MoDoorLockText As String
                Dim DeviceCodeText As String

                MoDoorLockText = aGridView.GetRowCellDisplayText(aGridView.FocusedRowHandle, aGridView.Columns("OutputStatus"))
                ' OutputName labels the prompt. The command itself gets the grid and reads the row
                ' there.
                DeviceCodeText = aGridView.GetRowCellDisplayText(aGridView.FocusedRowHandle, aGridView.Columns("OutputName"))
                ' Four recognised texts: off states (itm0260, itm0160) send 1 and 65535, and on
                ' states (itm0261, itm0161) send 0 and 0, all with True. Any other text, including
                ' the empty unknown status, sends nothing.
                Select Case MoDoorLockText
                    Case itm0260  '//斷電（解除)
                        Dim iRelutVal As MsgBoxResult
                        Dim ActionStatus As String
                        Dim OPCommand As String
                        Dim paValueA As String
                        Dim paValueB As String
                        Dim paValueC As String
                        Dim paValue As String

                        ' The 026x pair uses prompts msg1503 and msg1504, and the 016x pair uses
                        ' msg1501 and msg1502. Answering No cancels before sending.
                        ActionStatus = DeviceCodeText + " - " + msg1503
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        OPCommand = "OPC0"
                        OperationValue = 1
                        paValue = 65535
                        ' Same values as the door grid's relay-off case, but against
                        ' gvMapMoDoorLock.
                        UploadOutputOperationCommandToDevice(gvMapMoDoorLock, OperationValue, paValue, True)
                    Case itm0261  '//通電（聯動)
                        Dim iRelutVal As MsgBoxResult
                        Dim ActionStatus As String
                        Dim OPCommand As String
                        Dim paValueA As String
                        Dim paValueB As String
                        Dim paValueC As String
                        Dim paValue As String

                        ActionStatus = DeviceCodeText + " - " + msg1504
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        OPCommand = "OPC0"
                        paValueC = 0
                        paValueB = 0
                        ' Unlike the door grid's relay-on case, this on case passes True.
                        UploadOutputOperationCommandToDevice(gvMapMoDoorLock, paValueC, paValueB, True)
                    Case itm0160  '//斷電（解除)
                        Dim iRelutVal As MsgBoxResult
                        Dim ActionStatus As String
                        Dim OPCommand As String
                        Dim paValueA As String
                        Dim paValueB As String
                        Dim paValueC As String
                        Dim paValue As String

                        ' Same prompt as the door grid's relay-off case, labelled with the output
                        ' name.
                        ActionStatus = DeviceCodeText + " - " + msg1501
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        OPCommand = "OPC0"
                        OperationValue = 1
                        paValue = 65535
                        UploadOutputOperationCommandToDevice(gvMapMoDoorLock, OperationValue, paValue, True)
                    Case itm0161  '//通電（聯動)
                        Dim iRelutVal As MsgBoxResult
                        Dim ActionStatus As String
                        Dim OPCommand As String
                        Dim paValueA As String
                        Dim paValueB As String
                        Dim paValueC As String
                        Dim paValue As String

                        ActionStatus = DeviceCodeText + " - " + msg1502
                        iRelutVal = MsgBox(ActionStatus, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
                        If iRelutVal = MsgBoxResult.No Then
                            Exit Sub
                        End If

                        OPCommand = "OPC0"
                        paValueC = 0
                        paValueB = 0
                        ' Sends 0 and 0 with True, matching the itm0261 case.
                        UploadOutputOperationCommandToDevice(gvMapMoDoorLock, paValueC, paValueB, True)
                End Select

        End Select

    End Sub

End Class
