' Polls the event log one row at a time and shows the newest event on the map monitor. It also
' paints door contact, relay and arm status into the door grid and into the door icons on the map.
' DisplayEventStatus reads the next log row after LastIndex, or on the first call the first row
' since datEventQueryDate. It then raises the fire warning, checks the user's area rights and
' CheckMapEnable, and updates the status labels and their colours. DisplayDoorStatus takes one
' device's status strings, decodes one character per contact, relay or reader, and writes the
' results into gvMapMoDoor and into the PictureEdit controls on peMapMo. Both rely on form state
' such as blnFirstEventStatus, LastIndex and the combo boxes that select the area and floor shown.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports CyteTecon.DatabaseHelper
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports CyteTecon

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Compared against each event's area and floor. An event whose area or floor equals this value
    ''' is kept off the status labels. Because the field is typed Object, those comparisons are
    ''' late-bound.
    ''' </summary>
    Private itm1003 As Object

    ''' <summary>
    ''' Reads at most one log row per call because of TOP 1. Repeated calls therefore walk the log
    ''' forward one event at a time, with LastIndex carrying the position from one call to the next.
    ''' </summary>
    Private Sub DisplayEventStatus()

        Dim LogIDX As Integer
        Dim LastUpdateDateTime As String
        Dim LogDeviceID As String
        Dim Log4Status As String
        Dim Log2Status As String

        Dim strLogDate As String
        Dim strLogTime As String
        Dim strLogStatusName As String
        Dim strLogCompanyName As String
        Dim strLogAuthType As String
        Dim strLogDepartmentName As String
        Dim strLogDeviceName As String
        Dim strLogRFID As String
        Dim strLogIDType As String
        Dim strLogIDCredit As String
        Dim strLogDoorName As String
        Dim strLogInputName As String
        Dim strLogPersonID As String
        Dim strLogPersonLastName As String
        Dim strLogReaderName As String
        Dim strLogOutputStatus As String
        Dim strLogArmStatus As String
        Dim LogLocationArea As String
        Dim LogLocationFloor As String
        Dim LogType As String
        Dim LogStatus As String
        Dim strLogTitleName As String

        Dim blnInLogViewView As Boolean

        ' Starts as the default Color, which equals Color.Empty, and keeps that value in the cases
        ' below that set only the fore colour.
        Dim PositionBackColor As System.Drawing.Color
        Dim PositionForeColor As System.Drawing.Color

        Dim strSQLStatement As String
        strSQLStatement = "SELECT TOP 1"
        strSQLStatement += " LogIDX, LogDate, LogTime,"
        strSQLStatement += " LogStatusName, LogPersonLastName, LogRFID,  LogIDType, LogAuthType, LogDeviceName, LogDeviceID, LogReaderName, LogDoorName, LogInputName, LogLocationArea, LogLocationFloor, LogCompanyName, LogDepartmentName, LogTitleName, LogIDCredit, LogPersonID, LogType, LogStatus, LastUpdateDateTime, Log4Status, Log2Status, LogOutputStatus, LogArmStatus"
        strSQLStatement += " FROM Log_Device_Normal_View"

        Dim LogQueryCondition As String
        Dim ioReader As OleDbDataReader

        ' The first query starts from datEventQueryDate; later queries continue strictly after
        ' LastIndex. If the first query finds no row, blnFirstEventStatus stays set and the date
        ' query is repeated on the next call.
        If blnFirstEventStatus Then
            ' Doubling single quotes keeps a quote inside the value from ending the SQL literal.
            LogQueryCondition = " WHERE LastUpdateDateTime >= N'" & Replace(datEventQueryDate, "'", "''") & "'"
            strSQLStatement = strSQLStatement & LogQueryCondition & " ORDER BY LogIDX ASC"
            ioReader = cmdExcuteReader(strSQLStatement)
        Else
            LogQueryCondition = " WHERE LogIDX > N'" & CStr(LastIndex) & "'"
            strSQLStatement = strSQLStatement & LogQueryCondition & " ORDER BY LogIDX ASC"
            ioReader = cmdExcuteReader(strSQLStatement)
        End If

        ' When no reader comes back, the whole display step is skipped and only the reference is
        ' cleared.
        If Not ioReader Is Nothing Then

            While ioReader.Read

                LogIDX = ioReader.Item("LogIDX").ToString
                LastUpdateDateTime = ioReader.Item("LastUpdateDateTime").ToString
                LogDeviceID = ioReader.Item("LogDeviceID").ToString
                Log4Status = ioReader.Item("Log4Status").ToString
                Log2Status = ioReader.Item("Log2Status").ToString
                strLogOutputStatus = ioReader.Item("LogOutputStatus").ToString
                strLogArmStatus = ioReader.Item("LogArmStatus").ToString

                Try
                    ' LogDate is read as yyyyMMdd, rejoined as yyyy-MM-dd, parsed, and formatted
                    ' in the culture's short date. If parsing fails, the raw column value is shown
                    ' instead.
                    strLogDate = Format(CDate(Mid(ioReader.Item("LogDate").ToString, 1, 4) & "-" & Mid(ioReader.Item("LogDate").ToString, 5, 2) & "-" & Mid(ioReader.Item("LogDate").ToString, 7, 2)), "Short Date")
                Catch
                    strLogDate = ioReader.Item("LogDate")
                End Try
                ' LogTime is read as hhmmss, so "134501" becomes "13:45:01". Mid returns an empty
                ' piece past the end of a short value rather than throwing.
                strLogTime = Mid(ioReader.Item("LogTime").ToString, 1, 2) & ":" & Mid(ioReader.Item("LogTime").ToString, 3, 2) & ":" & Mid(ioReader.Item("LogTime").ToString, 5, 2)
                strLogStatusName = ioReader.Item("LogStatusName").ToString
                strLogPersonLastName = ioReader.Item("LogPersonLastName").ToString
                strLogRFID = ioReader.Item("LogRFID").ToString
                strLogIDType = ioReader.Item("LogIDType").ToString
                strLogAuthType = ioReader.Item("LogAuthType").ToString
                strLogDeviceName = ioReader.Item("LogDeviceName").ToString
                strLogReaderName = ioReader.Item("LogReaderName").ToString
                strLogDoorName = ioReader.Item("LogDoorName").ToString
                strLogInputName = ioReader.Item("LogInputName").ToString
                LogLocationArea = ioReader.Item("LogLocationArea").ToString
                LogLocationFloor = ioReader.Item("LogLocationFloor").ToString
                strLogCompanyName = ioReader.Item("LogCompanyName").ToString
                strLogDepartmentName = ioReader.Item("LogDepartmentName").ToString
                strLogTitleName = ioReader.Item("LogTitleName").ToString
                strLogIDCredit = ioReader.Item("LogIDCredit").ToString
                strLogPersonID = ioReader.Item("LogPersonID").ToString
                LogType = ioReader.Item("LogType").ToString
                LogStatus = ioReader.Item("LogStatus").ToString

                ' The index is stored before any rights or map filtering, so events this user
                ' cannot see are still skipped on the next call.
                LastIndex = LogIDX

                If blnFirstEventStatus Then

                    blnFirstEventStatus = False

                    ' The timer interval is set to 10 once the first row arrives and is not
                    ' changed back in this method.
                    tmrEventStatus.Interval = 10

                End If

                ' Type 3 with status 0 or 1 opens the fire warning regardless of the user's area
                ' rights or the map settings below.
                If LogType = "3" And (LogStatus = "0" Or LogStatus = "1") Then

                    ' If showing the existing warning form throws, for example because it was
                    ' closed and disposed, a new instance replaces it.
                    Try
                        FireWarning.Show()
                    Catch
                        FireWarning = New CyteTecon.FireWarning
                        FireWarning.Show()
                    End Try

                End If

                blnInLogViewView = False

                ' A first entry equal to MapLocationAll grants every area. Otherwise the event
                ' must match an entry written as "Area || Floor".
                If UserAdministrativeAuthority.gUserAuthAreaList(0) = MapLocationAll Then

                    blnInLogViewView = True

                Else

                    For i = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If UserAdministrativeAuthority.gUserAuthAreaList(i) = LogLocationArea & " || " & LogLocationFloor Then
                            blnInLogViewView = True
                            Exit For
                        End If
                    Next

                End If

                ' The event reaches the labels only if the user may see its location and
                ' CheckMapEnable returns True. Its area and floor must also be non-empty and
                ' differ from itm1003.
                If blnInLogViewView AndAlso CheckMapEnable(LogLocationArea, LogLocationFloor) AndAlso (LogLocationArea <> itm1003 And LogLocationFloor <> itm1003 And LogLocationArea <> "" And LogLocationFloor <> "") Then

                    ' Empty selectors are filled from the event. Unless ceMapMoFix is checked, the
                    ' selectors also follow every event that passes the filter above, so the map
                    ' switches to that event's location.
                    If cbeMapMoArea.Text = "" Or cbeMapMoFloor.Text = "" Then
                        cbeMapMoArea.Text = LogLocationArea
                        cbeMapMoFloor.Text = LogLocationFloor
                    End If

                    If ceMapMoFix.Checked = False Then
                        cbeMapMoArea.Text = LogLocationArea
                        cbeMapMoFloor.Text = LogLocationFloor
                    End If

                    ' When the map is fixed to a different location, the event is not displayed.
                    If cbeMapMoArea.Text = LogLocationArea And cbeMapMoFloor.Text = LogLocationFloor Then

                        ' ReDim without Preserve creates fresh 101 by 256 arrays. This clears all
                        ' cached connection, communication, input, output and arm status whenever
                        ' an event for the shown location arrives.
                        ReDim arConnectionStatus(100, 255)
                        ReDim arCommunicationStatus(100, 255)
                        ReDim arCommActivated(100, 255)

                        ReDim arLogMainInput4Status(100, 255)
                        ReDim arLogMainInput2Status(100, 255)
                        ReDim arLogMainOutputStatus(100, 255)
                        ReDim arLogMainArmStatus(100, 255)

                        ReDim arLogExpAEInput4Status1(100, 255)
                        ReDim arLogExpAEInput4Status2(100, 255)
                        ReDim arLogExpAEInput2Status1(100, 255)
                        ReDim arLogExpAEInput2Status2(100, 255)

                        ReDim arLogExpREOutputStatus1(100, 255)
                        ReDim arLogExpREOutputStatus2(100, 255)
                        ReDim arLogExpREInput2Status1(100, 255)
                        ReDim arLogExpREInput2Status2(100, 255)

                        ' The label colours depend on LogType and LogStatus. Any type or status
                        ' not listed keeps the colours already held.
                        If LogType = "0" Then

                            PositionForeColor = lbMapViewTitle.ForeColor

                            ' For LogType 0, statuses above 7 show white on orange red: "9"
                            ' highlights, while "7" keeps the title's fore colour. CInt requires a
                            ' numeric status here.
                            If CInt(LogStatus) > 7 Then

                                PositionForeColor = Color.White
                                PositionBackColor = Color.OrangeRed

                            End If
                        ElseIf LogType = "1" Then

                            PositionForeColor = Color.ForestGreen

                            ' For type 1, 0 and 1 are green shades, 2, 3, 4 and 6 are red on
                            ' white, and 5 and 7 are white on grey.
                            Select Case LogStatus

                                Case "0"

                                    PositionForeColor = Color.ForestGreen
                                    PositionBackColor = Color.Empty

                                Case "1"

                                    PositionForeColor = Color.GreenYellow
                                    PositionBackColor = Color.Empty

                                Case "2", "3", "4", "6"

                                    PositionForeColor = Color.Red
                                    PositionBackColor = Color.White

                                Case "5", "7"

                                    PositionForeColor = Color.White
                                    PositionBackColor = Color.DimGray

                            End Select
                        ElseIf LogType = "3" Then

                            PositionForeColor = Color.Red

                            ' For type 3, 0 and 1 (the same statuses that open the fire warning)
                            ' are white on red, 70 is red on white, and anything else is red text.
                            If LogStatus = "0" Or LogStatus = "1" Then

                                PositionForeColor = Color.White
                                PositionBackColor = Color.Red

                            ElseIf LogStatus = "70" Then

                                PositionForeColor = Color.Red
                                PositionBackColor = Color.White

                            End If
                        ElseIf LogType = "u" Then

                            ' Type u uses two-character codes compared as strings, so "0" would
                            ' not match "00".
                            Select Case LogStatus

                                Case "00"

                                    PositionForeColor = Color.White
                                    PositionBackColor = Color.DimGray

                                Case "01"

                                    PositionForeColor = Color.Red
                                    PositionBackColor = Color.White

                                Case "02"

                                    PositionForeColor = Color.White
                                    PositionBackColor = Color.OrangeRed

                                Case "03"

                                    PositionForeColor = Color.White
                                    PositionBackColor = Color.DimGray

                                Case "10"

                                    PositionForeColor = Color.White
                                    PositionBackColor = Color.DimGray

                                Case "11"

                                    PositionForeColor = Color.White
                                    PositionBackColor = Color.DarkOrange

                                Case "20"

                                    PositionForeColor = Color.White
                                    PositionBackColor = Color.Red

                            End Select

                        End If

                        lblMapMoESStatus.Text = strLogStatusName
                        lblMapMoESDateTime.Text = strLogDate & " " & strLogTime
                        lblMapMoESDeviceName.Text = strLogInputName & strLogDoorName
                        lblMapMoESPersonName.Text = strLogPersonLastName & "/" & strLogRFID
                        lblMapMoESComDept.Text = strLogCompanyName & "/" & strLogDepartmentName

                        lblMapMoESStatus.ForeColor = PositionForeColor
                        lblMapMoESStatus.BackColor = PositionBackColor


                    End If

                End If

                ' DoEvents lets the form repaint and handle input while the reader is still open.
                System.Windows.Forms.Application.DoEvents()

            End While

            ioReader.Close()

        End If

        ioReader = Nothing

    End Sub

    ''' <summary>
    ''' Looks up the map row for the given area and floor. It returns False when no row matches.
    ''' Otherwise the last matching row decides: MapEnable "1" gives False and any other value gives
    ''' True.
    ''' </summary>
    Private Function CheckMapEnable(ByVal paAreaName As String, ByVal paFloorName As String) As Boolean

        Dim MapId As Integer
        Dim strSQLStatement As String = ""
        Dim ioReader As OleDbDataReader

        CheckMapEnable = False
        strSQLStatement = "SELECT * FROM System_Map_Master"
        strSQLStatement &= " WHERE MapLocationArea = N'" & Replace(paAreaName, "'", "''") & "' AND MapLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
        ioReader = cmdExcuteReader(strSQLStatement)

        While ioReader.Read
            MapId = ioReader("IDX")

            CheckMapEnable = IIf(ioReader.Item("MapEnable") = "1", False, True)


        End While

        ioReader.Close()

        Return CheckMapEnable

    End Function

    ''' <summary>
    ''' Decodes one device's status strings into the door grid and the map icons. Each character
    ''' belongs to one contact, relay or reader, numbered from 1.
    ''' </summary>
    Private Sub DisplayDoorStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String,
                                  ByVal paMainInput4Status As String, ByVal paMainOutputStatus As String,
                                  ByVal paMainArmStatus As String, ByVal paExp1OutputStatus As String,
                                  ByVal paExp2OutputStatus As String)

        ' A string of an unexpected length makes the call return without touching the grid. Main
        ' input must be 8 or 16 characters, main output 8, arm 4 or 8, and both expansion strings
        ' 16 or 48. Length is compared with string literals through implicit conversion.
        If paMainInput4Status.Length <> "8" And paMainInput4Status.Length <> "16" Then Exit Sub
        If paMainOutputStatus.Length <> "8" Then Exit Sub
        If paMainArmStatus.Length <> "4" And paMainArmStatus.Length <> "8" Then Exit Sub
        If paExp1OutputStatus.Length <> "16" And paExp1OutputStatus.Length <> "48" Then Exit Sub
        If paExp2OutputStatus.Length <> "16" And paExp2OutputStatus.Length <> "48" Then Exit Sub

        ' These local arrays shadow the form fields of the same names that DisplayEventStatus
        ' redimensions, so those fields are not changed here.
        Dim arLogMainInput4Status() As Char = paMainInput4Status.ToCharArray()
        Dim arLogMainOutputStatus() As Char = paMainOutputStatus.ToCharArray()
        Dim arLogMainArmStatus() As Char = paMainArmStatus.ToCharArray()
        Dim arLogExpREOutputStatus() As Char = paExp1OutputStatus.ToCharArray()
        Dim arLogExpREInput2Status() As Char = paExp2OutputStatus.ToCharArray()

        Dim iSystemWorkID As Object
        Dim iDeviceID As Object
        Dim iDoorEntryReader As Object
        Dim iDoorExitReader As Object
        Dim iDoorContact As Object
        Dim iDoorRelay As Object
        Dim iDoorName As Object
        Dim iExpBoardType As Object
        Dim iExpBoardIndex As Object
        Dim sContactStatus As String = ""
        Dim sRelayStatus As String = ""
        Dim DI As String = ""
        Dim sArm As String = ""
        Dim ArmDI As String

        Try

            ' Updates are batched. The Finally block ends them in reverse order even after an
            ' exception.
            gvMapMoDoor.BeginUpdate()
            gvMapMoDoor.BeginDataUpdate()

            ' With the filter off, DataRowCount and the row handles cover every data row, not only
            ' those the filter shows.
            gvMapMoDoor.ActiveFilterEnabled = False

            For i As Integer = 0 To gvMapMoDoor.DataRowCount - 1

                gvMapMoDoor.ExpandMasterRow(i, 0)

                iSystemWorkID = gvMapMoDoor.GetRowCellValue(i, "SystemWorkID")
                iDeviceID = gvMapMoDoor.GetRowCellValue(i, "DeviceID")

                iExpBoardType = gvMapMoDoor.GetRowCellValue(i, "ExpBoardType")
                iExpBoardIndex = gvMapMoDoor.GetRowCellValue(i, "ExpBoardIndex")

                iDoorEntryReader = gvMapMoDoor.GetRowCellValue(i, "DoorEntryReader")
                iDoorExitReader = gvMapMoDoor.GetRowCellValue(i, "DoorExitReader")
                iDoorContact = gvMapMoDoor.GetRowCellValue(i, "DoorContact")
                iDoorRelay = gvMapMoDoor.GetRowCellValue(i, "DoorRelay")
                iDoorName = gvMapMoDoor.GetRowCellValue(i, "DoorName")

                ' Only rows for this system and device on the main board are updated, meaning
                ' ExpBoardType and ExpBoardIndex are both empty. Expansion-board doors are
                ' skipped.
                If iSystemWorkID = paSystemWorkID And iDeviceID = paDeviceID And iExpBoardType = "" And iExpBoardIndex = "" Then

                    ' Reset for each row so a failed lookup leaves an empty code, which later
                    ' selects the default DCLL image.
                    sContactStatus = ""
                    sRelayStatus = ""

                    Try

                        ' DoorContact is a 1-based position, so contact 3 reads character index 2.
                        ' A missing, non-numeric or out-of-range number throws, and the empty
                        ' Catch leaves the grid cell unchanged.
                        sContactStatus = arLogMainInput4Status(CInt(iDoorContact) - 1)

                        Select Case sContactStatus
                            Case "0" '門關閉
                                DI = itm0150
                            Case "1" '門開啟
                                DI = itm0151
                            Case "2" '短路
                                DI = itm0152
                            Case "3" '斷路
                                DI = itm0153
                            Case Else
                                DI = ""
                        End Select

                        gvMapMoDoor.SetRowCellValue(i, "DoorContactStatus", DI)

                    Catch ex As Exception

                    End Try

                    Try

                        ' This is the same 1-based lookup, using DoorRelay. For example, relay 1
                        ' with output "10000000" gives "1" and the opened text.
                        sRelayStatus = arLogMainOutputStatus(CInt(iDoorRelay) - 1)

                        Select Case sRelayStatus
                            Case "0"
                                DI = itm0160 '重置
                            Case "1" '開啟
                                DI = itm0161
                            Case "2" 'VBCR未設定
                                DI = itmucom1
                            Case "3" 'VBCR已設定
                                DI = itmucom2
                            Case Else
                                DI = ""
                        End Select

                        gvMapMoDoor.SetRowCellValue(i, "DoorRelayStatus", DI)

                    Catch ex As Exception

                    End Try

                    Try

                        ' The arm flag is read at the entry reader's position. Only "1" produces
                        ' text; any other successfully read value writes an empty cell.
                        sArm = arLogMainArmStatus(CInt(iDoorEntryReader) - 1)

                        Select Case sArm
                            Case "0" '重置
                                ArmDI = ""
                            Case "1" '設定
                                ArmDI = itm0201
                            Case Else
                                ArmDI = ""
                        End Select

                        gvMapMoDoor.SetRowCellValue(i, "DoorArmStatus", ArmDI)

                    Catch ex As Exception

                    End Try

                    ' Every child of peMapMo is cast to PictureEdit. Any other control type would
                    ' throw and end the whole row loop through the outer Catch.
                    For J As Integer = 0 To peMapMo.Controls.Count - 1

                        With CType(peMapMo.Controls(J), PictureEdit)

                            If .Visible Then

                                iSystemWorkID = .Tag

                                ' The tag holds fields separated by ◆, and only the first is
                                ' matched against the door name. iSystemWorkID is reused here as a
                                ' scratch variable.
                                Dim arText() As String = iSystemWorkID.Split("◆")


                                iSystemWorkID = arText(0).ToString

                                If iSystemWorkID = iDoorName Then
                                    Dim oldImage As System.Drawing.Image = .Image
                                    ' A contact code of 2 or 3 picks a fault image before the
                                    ' contact and relay pair is considered.
                                    If sContactStatus = "2" Then
                                        .Image = New Bitmap(Me.GetType, "INP_CUT.png")
                                    ElseIf sContactStatus = "3" Then
                                        .Image = New Bitmap(Me.GetType, "INP_SHRT.png")
                                    Else


                                    ' The key is the contact code followed by the relay code:
                                    ' contact "1" with relay "0" gives "10" and DOLL. Relay "2" is
                                    ' drawn like "1". Relay "3", empty codes and every other pair
                                    ' fall back to DCLL.
                                    Select Case sContactStatus & sRelayStatus
                                        Case "00"
                                            ' The Bitmap(Type, String) constructor loads an
                                            ' embedded resource scoped to this type's namespace.
                                            .Image = New Bitmap(Me.GetType, "DCLL.png")
                                        Case "10"
                                            .Image = New Bitmap(Me.GetType, "DOLL.png")
                                        Case "01"
                                            .Image = New Bitmap(Me.GetType, "DCLU.png")
                                        Case "11"
                                            .Image = New Bitmap(Me.GetType, "DOLU.png")
                                        Case "02"
                                            .Image = New Bitmap(Me.GetType, "DCLU.png")
                                        Case "12"
                                            .Image = New Bitmap(Me.GetType, "DOLU.png")
                                        Case Else
                                            .Image = New Bitmap(Me.GetType, "DCLL.png")
                                    End Select
                                    End If

                                    ' The replaced image is disposed to release its GDI resources.
                                    ' The identity check keeps the image now on screen from being
                                    ' disposed.
                                    If oldImage IsNot Nothing AndAlso oldImage IsNot .Image Then
                                        oldImage.Dispose()
                                    End If

                                    ' Only the first visible icon whose name matches is updated.
                                    Exit For

                                End If
                            End If

                        End With

                    Next

                End If

            Next

        Catch

        Finally

            ' The filter is restored before the update blocks close, so the grid refreshes with
            ' the filter applied.
            gvMapMoDoor.ActiveFilterEnabled = True
            gvMapMoDoor.EndDataUpdate()
            gvMapMoDoor.EndUpdate()

        End Try

    End Sub

End Class
