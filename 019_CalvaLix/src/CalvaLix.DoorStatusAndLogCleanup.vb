' Translates per-device status strings into door status text on the gvDoorStatus grid, colours
' those rows and cells from the text, and purges stale rows from a log table on a timer.
' DisplayDoorStatus reads one character per door point from each status string and writes the
' matching label into DoorContactStatus, DoorRelayStatus or DoorArmStatus. The two style handlers
' then read those cells back as display text and compare them with the same label fields, so the
' labels must stay distinct. The timer tick runs separately and touches only the database.
Imports System.Data.SqlClient
Imports System.Threading
Imports CyteTecon

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

Partial Public Class CalvaLix
    Inherits DevExpress.XtraEditors.XtraForm

#Region "   Declare"
    ''' <summary>
    ''' These label fields are written into grid cells by DisplayDoorStatus and compared back by the
    ''' style handlers; Select Case takes the first equal branch, so two labels with the same text
    ''' would fall into whichever case is listed first.
    ''' </summary>
    Private itm0150, itm0151, itm0152, itm0153 As String 'door contact state
    Private itm0160, itm0161 As String 'door relay state
    Private itm0200, itm0201 As String 'door arm state
    ''' <summary>
    ''' itmucom1 and itmucom2 are the relay labels for codes "2" and "3"; itmucom2 is also the only
    ''' relay label that recolours a whole row.
    ''' </summary>
    Dim itmucom1, itmucom2 As String
#End Region


#Region "   Method"

    'show door status
    Private Sub DisplayDoorStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paMainInput4Status As String _
                                  , ByVal paMainOutputStatus As String, ByVal paMainArmStatus As String _
                                  , ByVal paExp1OutputStatus As String, ByVal paExp2OutputStatus As String)

        Dim sStatus As String
        Dim rInput4Char() As Char
        Dim rOutputChar() As Char
        Dim rArmChar() As Char
        Dim rExp1OutputChar() As Char
        Dim rExp2OutputChar() As Char

        '-----Check status to char arrary
        If paMainInput4Status.Length <> 8 And paMainInput4Status.Length <> 16 Then
            Return
        End If
        If paMainOutputStatus.Length <> 8 Then
            Return
        End If
        If paMainArmStatus.Length <> 4 And paMainArmStatus.Length <> 8 Then
            Return
        End If
        If paExp1OutputStatus.Length <> 16 And paExp1OutputStatus.Length <> 48 Then
            Return
        End If
        If paExp2OutputStatus.Length <> 16 And paExp2OutputStatus.Length <> 48 Then
            Return
        End If

        rInput4Char = paMainInput4Status.ToCharArray
        rOutputChar = paMainOutputStatus.ToCharArray
        rArmChar = paMainArmStatus.ToCharArray
        rExp1OutputChar = paExp1OutputStatus.ToCharArray
        rExp2OutputChar = paExp2OutputStatus.ToCharArray

        '---Check every row
        Try

            ' Disabling the active filter while batching lets DataRowCount and the row handles
            ' cover every data row, not only those the filter shows; the filter is switched back
            ' on after the loop.
            gvDoorStatus.BeginUpdate()
            gvDoorStatus.BeginDataUpdate()
            gvDoorStatus.ActiveFilterEnabled = False

            For n As Integer = 0 To gvDoorStatus.DataRowCount - 1
                gvDoorStatus.ExpandMasterRow(n, 0)

                Dim sSystemWorkID As Object
                Dim sToDeviceID As Object
                Dim rDoorEntryReader As Object
                Dim rDoorExitReader As Object
                Dim rDoorContact As Object
                Dim rDoorRelay As Object
                Dim sExpBoardType As Object
                Dim sExpBoardIndex As Object

                sSystemWorkID = gvDoorStatus.GetRowCellValue(n, "SystemWorkID")
                sToDeviceID = gvDoorStatus.GetRowCellValue(n, "DeviceID")
                sExpBoardType = gvDoorStatus.GetRowCellValue(n, "ExpBoardType")
                sExpBoardIndex = gvDoorStatus.GetRowCellValue(n, "ExpBoardIndex")
                rDoorEntryReader = gvDoorStatus.GetRowCellValue(n, "DoorEntryReader")
                rDoorExitReader = gvDoorStatus.GetRowCellValue(n, "DoorExitReader")
                rDoorContact = gvDoorStatus.GetRowCellValue(n, "DoorContact")
                rDoorRelay = gvDoorStatus.GetRowCellValue(n, "DoorRelay")

                ' Rows with blank ExpBoardType and ExpBoardIndex belong to the main board and take
                ' contact, relay and arm states from the main strings. Expansion rows use type
                ' "1", and index "0" or "1" picks the first or second expansion output string.
                If sSystemWorkID = paSystemWorkID _
                    And sToDeviceID = paDeviceID _
                    And sExpBoardType = "" _
                    And sExpBoardIndex = "" Then

                    ' The DoorContact cell is a 1-based point number: DoorContact 3 with input
                    ' "01200000" reads index 2, which is "2", so the cell gets itm0152. A
                    ' non-numeric or out-of-range number throws, is caught here, and leaves the
                    ' cell unchanged.
                    Try
                        Select Case rInput4Char(CInt(rDoorContact) - 1)
                            Case "0"c
                                sStatus = itm0150
                            Case "1"c
                                sStatus = itm0151
                            Case "2"c
                                sStatus = itm0152
                            Case "3"c
                                sStatus = itm0153
                            Case Else
                                sStatus = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(n, "DoorContactStatus", sStatus)
                    Catch ex As Exception

                    End Try

                    ' DoorRelay indexes the 8-character main output string in the same 1-based
                    ' way; codes 0 to 3 map to itm0160, itm0161, itmucom1 and itmucom2, and
                    ' anything else blanks the cell.
                    Try
                        Select Case rOutputChar(CInt(rDoorRelay) - 1)
                            Case "0"c
                                sStatus = itm0160
                            Case "1"c
                                sStatus = itm0161
                            Case "2"c
                                sStatus = itmucom1
                            Case "3"c
                                sStatus = itmucom2
                            Case Else
                                sStatus = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(n, "DoorRelayStatus", sStatus)

                    Catch ex As Exception

                    End Try

                    ' The arm state is indexed by the DoorEntryReader number, not by a separate
                    ' arm column. Only code "1" shows a label (itm0201); code "0" and every other
                    ' character leave the cell blank, so itm0200 is never written here.
                    Try
                        Select Case rArmChar(CInt(rDoorEntryReader) - 1)
                            Case "0"c
                                sStatus = ""
                            Case "1"c
                                sStatus = itm0201
                            Case Else
                                sStatus = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(n, "DoorArmStatus", sStatus)
                        Continue For

                    Catch ex As Exception

                    End Try

                ElseIf sSystemWorkID = paSystemWorkID _
                    And sToDeviceID = paDeviceID _
                    And sExpBoardType = "1" _
                    And sExpBoardIndex = "0" Then

                    ' Only a 16-character expansion string updates the relay cell; with a
                    ' 48-character string the row keeps its previous DoorRelayStatus.
                    If paExp1OutputStatus.Length = 16 Then
                        Try
                            Select Case rExp1OutputChar(CInt(rDoorRelay) - 1)
                                Case "0"c
                                    sStatus = itm0160
                                Case "1"c
                                    sStatus = itm0161
                                Case "2"c
                                    sStatus = itmucom1
                                Case "3"c
                                    sStatus = itmucom2
                                Case Else
                                    sStatus = ""
                            End Select
                            gvDoorStatus.SetRowCellValue(n, "DoorRelayStatus", sStatus)
                        Catch ex As Exception

                        End Try
                    End If

                ElseIf sSystemWorkID = paSystemWorkID _
                    And sToDeviceID = paDeviceID _
                    And sExpBoardType = "1" _
                    And sExpBoardIndex = "1" Then

                    If paExp2OutputStatus.Length = 16 Then
                        Try
                            Select Case rExp2OutputChar(CInt(rDoorRelay) - 1)
                                Case "0"c
                                    sStatus = itm0160
                                Case "1"c
                                    sStatus = itm0161
                                Case "2"c
                                    sStatus = itmucom1
                                Case "3"c
                                    sStatus = itmucom2
                                Case Else
                                    sStatus = ""
                            End Select
                            gvDoorStatus.SetRowCellValue(n, "DoorRelayStatus", sStatus)
                        Catch ex As Exception

                        End Try
                    End If

                End If

            Next

            ' Restoring the filter and ending both batch updates lets the grid re-filter and
            ' repaint once for all rows changed above.
            gvDoorStatus.ActiveFilterEnabled = True
            gvDoorStatus.EndDataUpdate()
            gvDoorStatus.EndUpdate()

        Catch ex As Exception

        End Try


    End Sub


    Private Sub gvDoorStatus_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvDoorStatus.RowStyle

        Try

            Dim View As GridView = CType(sender, GridView)

            ' Negative row handles, such as group rows, are skipped, so only data rows are
            ' coloured.
            If e.RowHandle >= 0 Then

                Dim _DoorContactStatusColor As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorContactStatus"))
                Dim _DoorRelayStatusColor As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorRelayStatus"))
                Dim _DoorArmStatusColor As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorArmStatus"))

                ' itmucom2 is the only relay state that also recolours the whole row, red
                ' text on white. The status cells are coloured in gvDoorStatus_RowCellStyle.
                If _DoorRelayStatusColor = itmucom2 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.BackColor = Color.White
                End If

                ' An armed row (itm0201) turns red unless its contact shows itm0150 or its relay
                ' shows itm0160. Because this runs after the itmucom2 check, a matching row's
                ' white background is replaced with red while the red fore colour stays.
                If _DoorArmStatusColor = itm0201 And _
                    Not (_DoorContactStatusColor = itm0150) And _
                    Not (_DoorRelayStatusColor = itm0160) Then
                    e.Appearance.BackColor = Color.Red
                End If

                ' Contact code "1" together with relay code "0" turns the row background red.
                If _DoorContactStatusColor = itm0151 And _
                    _DoorRelayStatusColor = itm0160 Then
                    ' This test runs last and sets only the background, so it can also override
                    ' the white background set for itmucom2.
                    e.Appearance.BackColor = Color.Red
                End If


            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Colours each status cell from its row's display texts, so rows in different states show
    ''' different colours in the same column.
    ''' </summary>
    Private Sub gvDoorStatus_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvDoorStatus.RowCellStyle

        Try

            Dim View As GridView = CType(sender, GridView)

            ' The handler runs for every cell, but only the three status columns are styled; other
            ' cells keep the row appearance from gvDoorStatus_RowStyle.
            If e.RowHandle >= 0 And (e.Column.FieldName = "DoorContactStatus" Or e.Column.FieldName = "DoorRelayStatus" Or e.Column.FieldName = "DoorArmStatus") Then

                Dim _DoorContactStatusColor As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorContactStatus"))
                Dim _DoorRelayStatusColor As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorRelayStatus"))
                Dim _DoorArmStatusColor As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("DoorArmStatus"))

                Select Case e.Column.FieldName
                    Case "DoorContactStatus"
                        ' Contact label itm0150 keeps the title label's colours, itm0151 gives red
                        ' text, and itm0152 or itm0153 give a red background.
                        Select Case _DoorContactStatusColor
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
                        ' A relay cell reading "Err" is styled like itmucom2, red on white, though
                        ' DisplayDoorStatus never writes that text.
                        Select Case _DoorRelayStatusColor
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
                            Case "Err"
                                e.Appearance.ForeColor = Color.Red
                                e.Appearance.BackColor = Color.White
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                    Case "DoorArmStatus"
                        ' An empty arm cell, which DisplayDoorStatus writes for code "0", falls to
                        ' Case Else and gets the title colours.
                        Select Case _DoorArmStatusColor
                            Case itm0201
                                e.Appearance.ForeColor = Color.Orange
                                e.Appearance.BackColor = Color.White
                            Case itm0200
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                            Case Else
                                e.Appearance.ForeColor = lbViewTitle.ForeColor
                                e.Appearance.BackColor = lbViewTitle.BackColor
                        End Select
                End Select

                ' On a row that gvDoorStatus_RowStyle turns red, the status cells take the title
                ' colour.
                If (_DoorArmStatusColor = itm0201 And _
                    Not (_DoorContactStatusColor = itm0150) And _
                    Not (_DoorRelayStatusColor = itm0160)) Or _
                    (_DoorContactStatusColor = itm0151 And _
                    _DoorRelayStatusColor = itm0160) Then
                    e.Appearance.ForeColor = lbViewTitle.ForeColor
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub tmrViewEventMngt_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrViewEventMngt.Tick

        ' The timer is stopped while both deletes run and restarted at the end, so a slow database
        ' call cannot overlap the next tick.
        tmrViewEventMngt.Enabled = False

        '---Delete outdate log (Befor)
        Try

            ' LogDate and LogTime joined give a fixed-width 14-digit string, so text order matches
            ' time order. With local time 00:05:00 the cutoff becomes the previous day's date
            ' followed by 235500, and every row at or before it is deleted.
            Dim rBeforDate As Date = Now.AddMinutes(-10)
            Dim sLogDate As String = Format(rBeforDate, "yyyyMMdd")
            Dim sLogTime As String = Format(rBeforDate, "HHmmss")
            Dim sSQL As String = ""

            sSQL = "DELETE FROM Log_Device_Normal_View" _
                    & " WHERE LogDate + LogTime <= N'" & sLogDate & sLogTime & "'"
            ' Each delete has its own Try, so a failure here is swallowed and the second delete
            ' still runs.
            DatabaseHelper.cmdExcuteNonQuery(sSQL)

        Catch ex As Exception

        End Try

        '---Delete outdate log (After)
        Try

            ' Rows stamped a year or more after the current local time are deleted too, which
            ' removes entries with future timestamps from the view table.
            Dim rAfterDate As Date = Now.AddYears(1)
            Dim sLogDate As String = Format(rAfterDate, "yyyyMMdd")
            Dim sLogTime As String = Format(rAfterDate, "HHmmss")
            Dim sSQL As String = ""

            sSQL = "DELETE FROM Log_Device_Normal_View" _
                    & " WHERE LogDate + LogTime >= N'" & sLogDate & sLogTime & "'"
            DatabaseHelper.cmdExcuteNonQuery(sSQL)

        Catch ex As Exception

        End Try

        ' Restarting is outside both Try blocks, so the timer resumes even when both deletes fail.
        tmrViewEventMngt.Enabled = True

    End Sub

#End Region

End Class
