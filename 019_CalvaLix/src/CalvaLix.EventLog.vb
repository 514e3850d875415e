' Polls the event log view on a timer and shows each new event in the event grid, handling at most
' one row per tick. The timer handler stops itself, calls DisplayEventStatus unless monitoring is
' paused, then restarts. DisplayEventStatus reads the next row after LastIndex and keeps it only
' if it matches the user's authorised area and floor. A kept row is appended to
' EventMonitoringList, the grid is rebound through setEventStatusGridDataSource, and the row may
' raise the notification window or the fire warning. SaveGridLayout writes both grids' layouts to
' XML, and the restore calls read them back after each rebind.
Imports CyteTecon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports System.ComponentModel
Partial Public Class CalvaLix
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lower bound on LastUpdateDateTime for the first query only; it is compared as a string, so
    ''' it must use the same text format as the view's column.
    ''' </summary>
    Dim datEventQueryDate As String
    ''' <summary>
    ''' Backing list for the event grid, in ascending LogIDX order. It is replaced when the first
    ''' row is read and is then capped at the newest 2000 entries.
    ''' </summary>
    Dim EventMonitoringList As ArrayList
    ''' <summary>
    ''' True until the first row has been read. It chooses the date-based first query over the
    ''' index-based query, and it controls when the grid is first bound.
    ''' </summary>
    Dim blnFirstEventStatus As Boolean = True
    ''' <summary>
    ''' While True, ticks still fire but no query runs, and LastIndex stays where it was.
    ''' </summary>
    Dim PauseEventMonitoring As Boolean

    ''' <summary>
    ''' Highest LogIDX read so far, used as the exclusive lower bound of each later query. It
    ''' advances even for rows the area filter rejects, so those rows are not fetched again.
    ''' </summary>
    Private LastIndex As Integer
    ''' <summary>
    ''' FireWarning and AlarmWarning are created lazily: the first Show on a Nothing or failing
    ''' instance throws, and the Catch creates a new form.
    ''' </summary>
    Private FireWarning As CyteTecon.FireWarning
    Private AlarmWarning As NotificationScr

    Dim msg0901, msg0904 As String
    Dim msg0001, msg0002, msg0202, msg0902, msg0903, msg0905, msgUserPermissionDeny As String
    Dim itm0100, itm0101, itm0110, itm0111, itm1003, itm3001, itm3002, itmucom0, itmucim0, itmucim1, itmucim2 As String
    ''' <summary>
    ''' Caption texts for the event grid; indices 0 to 20 exist, and setEventStatusGridDataSource
    ''' uses them out of order.
    ''' </summary>
    Dim grdColEventStatus(20) As String

    ''' <summary>
    ''' Saves the layout of each grid that has at least one data row, so an empty grid never
    ''' overwrites a saved layout. DisplayEventStatus calls this for every row it reads, before
    ''' changing the grid.
    ''' </summary>
    Private Sub SaveGridLayout()
        If gvEventStatus.DataRowCount > 0 Then
            Try
                ' MkDir throws when the folder already exists, and the empty Catch makes that
                ' harmless.
                MkDir(Application.StartupPath & "\GridLayout")
            Catch
            End Try
            Try
                ' StoreAllOptions makes the XML hold every view option as well as column order and
                ' widths, so RestoreLayoutFromXml brings all of them back.
                gvEventStatus.OptionsLayout.StoreAllOptions = True
                gvEventStatus.SaveLayoutToXml(Application.StartupPath & "\GridLayout\CalvaLix_grdEventStatus.xml")
            Catch

            End Try
        End If

        If gvDoorStatus.DataRowCount > 0 Then
            Try
                MkDir(Application.StartupPath & "\GridLayout")
            Catch
            End Try
            Try
                gvDoorStatus.OptionsLayout.StoreAllOptions = True
                gvDoorStatus.SaveLayoutToXml(Application.StartupPath & "\GridLayout\CalvaLix_grdDoorStatus.xml")
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped first because DisplayEventStatus calls Application.DoEvents, which
    ''' could otherwise let another tick enter the method while a reader is still open.
    ''' </summary>
    Private Sub tmrEventStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEventStatus.Tick
        tmrEventStatus.Stop()
        Try
            If Not PauseEventMonitoring Then
                DisplayEventStatus()
            End If
        Catch
        Finally
            ' Restarting in Finally keeps polling alive after any exception, and the empty Catch
            ' above swallows that exception.
            tmrEventStatus.Start()
        End Try
    End Sub


    ''' <summary>
    ''' Queries the next single event row and, if the user's areas allow it, adds the row to the
    ''' grid. It then updates the person panel, the notification window and the fire warning.
    ''' Because of TOP 1 with ascending LogIDX, each call handles only the oldest row not yet seen.
    ''' Catch-up after a backlog therefore comes from the 10 ms interval set here, not from the
    ''' loop.
    ''' </summary>
    Private Sub DisplayEventStatus()
        '-- execute SQL script to read data --'
        Dim strSQL As String = ""

        strSQL = "SELECT TOP 1"
        strSQL &= " LogIDX, LogDate, LogTime,"
        strSQL &= " LogStatusName, LogPersonLastName, LogRFID,  LogIDType, LogAuthType, LogDeviceName, LogReaderName, LogDoorName, LogInputName, LogLocationArea, LogLocationFloor, LogCompanyName, LogDepartmentName, LogTitleName, LogIDCredit, LogPersonID, LogType, LogStatus, LastUpdateDateTime, " & _
        " LogSystemWorkID, LogDeviceID, LogReaderID, LogInputMode, LogInputID"
        strSQL &= " FROM Log_Device_Normal_View"

        Dim readEventStatus As OleDb.OleDbDataReader
        Dim whereCon As String
        If blnFirstEventStatus Then
            ' First query: doubling single quotes keeps the date text inside the N'...' literal.
            ' The wait dialog is shown only while the reader is being opened.
            whereCon = " WHERE LastUpdateDateTime >= N'" & Replace(datEventQueryDate, "'", "''") & "'"
            strSQL &= whereCon & " ORDER BY LogIDX ASC"
            Using fm As New DevExpress.Utils.WaitDialogForm(msg0904, msg0901, New Size(1200, 80))
                readEventStatus = DatabaseHelper.cmdExcuteReader(strSQL)
            End Using
        Else
            ' Later queries take only rows past the last index read, so each poll returns the
            ' oldest event not yet read.
            whereCon = " WHERE LogIDX > N'" & LastIndex & "'"
            strSQL &= whereCon & " ORDER BY LogIDX ASC"
            readEventStatus = DatabaseHelper.cmdExcuteReader(strSQL)
        End If

        If Not readEventStatus Is Nothing Then
            Try
            While readEventStatus.Read
                SaveGridLayout()
                ' The field text is converted implicitly to Integer; a non-numeric value throws,
                ' and the tick handler swallows the exception.
                Dim LogIDX As Integer = readEventStatus.Item("LogIDX").ToString

                Dim LogDate, LogTime, LogStatusName, LogPersonLastName, LogRFID, _
                    LogIDType, LogAuthType, LogDeviceName, LogReaderName, LogDoorName, LogInputName, LogLocationArea, _
                    LogLocationFloor, LogCompanyName, LogDepartmentName, LogTitleName, LogIDCredit, _
                    LogPersonID, LogType, LogStatus, LastUpdateDateTime, LogSystemWorkID, LogDeviceID, LogReaderID, LogInputMode, LogInputID As String

                Try
                    ' Expects LogDate as eight digits in year, month, day order. The parts at
                    ' positions 1–4, 5–6 and 7–8 are joined with hyphens, parsed by CDate and
                    ' shown in the current culture's short date format. If parsing fails, the raw
                    ' text is shown unchanged.
                    LogDate = Format(CDate(Mid(readEventStatus.Item("LogDate").ToString, 1, 4) & "-" & Mid(readEventStatus.Item("LogDate").ToString, 5, 2) & "-" & Mid(readEventStatus.Item("LogDate").ToString, 7, 2)), "Short Date")
                Catch
                    LogDate = readEventStatus.Item("LogDate").ToString
                End Try

                ' Expects six digits in hour, minute, second order, so "093015" becomes
                ' "09:30:15". Mid returns an empty string past the end of the text, so "0930"
                ' gives "09:30:".
                LogTime = Mid(readEventStatus.Item("LogTime").ToString, 1, 2) & ":" & Mid(readEventStatus.Item("LogTime").ToString, 3, 2) & ":" & Mid(readEventStatus.Item("LogTime").ToString, 5, 2)

                LogStatusName = readEventStatus.Item("LogStatusName").ToString
                LogPersonLastName = readEventStatus.Item("LogPersonLastName").ToString
                LogRFID = readEventStatus.Item("LogRFID").ToString

                LogIDType = readEventStatus.Item("LogIDType").ToString
                LogAuthType = readEventStatus.Item("LogAuthType").ToString
                LogDeviceName = readEventStatus.Item("LogDeviceName").ToString
                LogReaderName = readEventStatus.Item("LogReaderName").ToString
                LogDoorName = readEventStatus.Item("LogDoorName").ToString
                LogInputName = readEventStatus.Item("LogInputName").ToString
                LogLocationArea = readEventStatus.Item("LogLocationArea").ToString
                LogLocationFloor = readEventStatus.Item("LogLocationFloor").ToString
                LogCompanyName = readEventStatus.Item("LogCompanyName").ToString
                LogDepartmentName = readEventStatus.Item("LogDepartmentName").ToString
                LogTitleName = readEventStatus.Item("LogTitleName").ToString
                LogIDCredit = readEventStatus.Item("LogIDCredit").ToString
                LogPersonID = readEventStatus.Item("LogPersonID").ToString
                LogType = readEventStatus.Item("LogType").ToString
                LogStatus = readEventStatus.Item("LogStatus").ToString
                LastUpdateDateTime = readEventStatus.Item("LastUpdateDateTime").ToString
                LogSystemWorkID = readEventStatus.Item("LogSystemWorkID").ToString
                LogDeviceID = readEventStatus.Item("LogDeviceID").ToString
                LogReaderID = readEventStatus.Item("LogReaderID").ToString
                LogInputMode = readEventStatus.Item("LogInputMode").ToString
                LogInputID = readEventStatus.Item("LogInputID").ToString

                LastIndex = LogIDX
                ' The list is replaced only while the first-read flag is set, which is during the
                ' first row ever read.
                If blnFirstEventStatus Then
                    EventMonitoringList = New ArrayList
                End If
                Dim foundZone As Boolean = False
                ' An authority list whose first entry is "ALL" accepts every row. Otherwise the
                ' row must match an entry of the form "Area || Floor" exactly, and each matching
                ' entry adds the row once more.
                If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                    EventMonitoringList.Add(New EventListClass(LogIDX, LogDate, LogTime, LogStatusName, _
                                                               LogPersonLastName, LogDeviceName, LogDoorName, LogReaderName, LogInputName, _
                                                               LogLocationArea, LogLocationFloor, LogCompanyName, LogDepartmentName, LogTitleName, _
                                                               LogPersonID, LogRFID, LogType, LogStatus, LogIDType))
                    foundZone = True
                Else
                    For j As Integer = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If UserAdministrativeAuthority.gUserAuthAreaList(j) = LogLocationArea & " || " & LogLocationFloor Then
                            EventMonitoringList.Add(New EventListClass(LogIDX, LogDate, LogTime, LogStatusName, _
                                                                       LogPersonLastName, LogDeviceName, LogDoorName, LogReaderName, LogInputName, _
                                                                       LogLocationArea, LogLocationFloor, LogCompanyName, LogDepartmentName, LogTitleName, _
                                                                       LogPersonID, LogRFID, LogType, LogStatus, LogIDType))
                            foundZone = True
                        End If
                    Next
                End If
                ' The first matching row binds the grid, fits the column widths and drops the
                ' interval to 10 ms. The descending sort is set before the saved layout is
                ' restored, so a saved layout can replace that sort.
                If blnFirstEventStatus And foundZone Then
                    setEventStatusGridDataSource(EventMonitoringList)
                    blnFirstEventStatus = False
                    gvEventStatus.BestFitColumns()
                    tmrEventStatus.Interval = 10

                    Try
                        gvEventStatus.Columns("LogIDX").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                        gvEventStatus.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\CalvaLix_grdEventStatus.xml")
                        gvEventStatus.FindFilterText = ""
                        gvEventStatus.ExpandAllGroups()

                    Catch

                    End Try
                ElseIf blnFirstEventStatus And Not foundZone Then
                    blnFirstEventStatus = False
                    tmrEventStatus.Interval = 10
                    Exit While
                ElseIf Not blnFirstEventStatus And foundZone And EventMonitoringList.Count <= 0 Then
                    setEventStatusGridDataSource(EventMonitoringList)
                    gvEventStatus.BestFitColumns()
                    tmrEventStatus.Interval = 10

                    Try
                        gvEventStatus.Columns("LogIDX").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                        gvEventStatus.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\CalvaLix_grdEventStatus.xml")
                        gvEventStatus.FindFilterText = ""
                        gvEventStatus.ExpandAllGroups()

                    Catch

                    End Try
                ElseIf Not blnFirstEventStatus And foundZone Then
                    setEventStatusGridDataSource(EventMonitoringList)
                    Try
                        gvEventStatus.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\CalvaLix_grdEventStatus.xml")
                        gvEventStatus.ExpandAllGroups()
                        gvEventStatus.FindFilterText = ""
                    Catch

                    End Try
                ElseIf Not blnFirstEventStatus And Not foundZone Then
                    Exit While
                End If

                If EventMonitoringList.Count > 0 Then
                    ' The oldest entries are at the front, so RemoveRange drops them: with 2003
                    ' entries, the first 3 are removed and 2000 remain.
                    If EventMonitoringList.Count > 2000 Then
                        EventMonitoringList.RemoveRange(0, EventMonitoringList.Count - 2000)
                    End If
                    grdEventStatus.RefreshDataSource()
                    ' LogType "0" is treated as a reader event here and in the notification code
                    ' below: it fills the person panel and goes to tab 0 of the notification
                    ' window.
                    If LogType = "0" Then
                        DisplayPersonInfo(LogPersonID, LogPersonLastName, LogCompanyName, LogDepartmentName, LogDate, LogTime, LogReaderName, LogDoorName, LogStatusName, LogType, LogStatus)
                    End If

                    ' An empty result means the event needs no notification.
                    Dim notifyType As String = CheckEventNotification(LogType, LogStatus, LogSystemWorkID, LogDeviceID, LogReaderID, LogInputMode, LogInputID, LogInputName)

                    If notifyType <> "" Then
                        ' If AlarmWarning is Nothing or cannot be shown, the Catch builds a new
                        ' window with empty reader and input lists, so earlier notification rows
                        ' are lost.
                        Try
                            AlarmWarning.mNotificationType = notifyType
                            AlarmWarning.Show()
                        Catch
                            AlarmWarning = New NotificationScr
                            AlarmWarning.ReaderEventMonitoringList = New ArrayList
                            AlarmWarning.InputEventMonitoringList = New ArrayList
                            AlarmWarning.mNotificationType = notifyType
                            AlarmWarning.Show()
                        End Try
                        Try
                            AlarmWarning.mNotificationType = notifyType
                            AlarmWarning.teStatusName.Text = LogStatusName
                            AlarmWarning.teDate.Text = LogDate
                            AlarmWarning.teTime.Text = LogTime
                            AlarmWarning.teArea.Text = LogLocationArea
                            AlarmWarning.teFloor.Text = LogLocationFloor
                            AlarmWarning.teDevice.Text = LogInputName
                            AlarmWarning.teDoor.Text = LogDoorName
                            AlarmWarning.teReader.Text = LogReaderName
                            AlarmWarning.teName.Text = LogPersonLastName
                            AlarmWarning.teCompany.Text = LogCompanyName
                            AlarmWarning.teDepartment.Text = LogDepartmentName
                            AlarmWarning.teCard.Text = LogRFID
                            AlarmWarning.teCardType.Text = LogIDType
                            AlarmWarning.teCardType.Focus()

                            If LogType = "0" Then
                                ' The list is trimmed before the add, so it holds at most 501
                                ' rows: with 520 entries, 20 are removed and the new row makes
                                ' 501.
                                If AlarmWarning.ReaderEventMonitoringList.Count > 500 Then
                                    AlarmWarning.ReaderEventMonitoringList.RemoveRange(0, AlarmWarning.ReaderEventMonitoringList.Count - 500)
                                End If
                                AlarmWarning.ReaderEventMonitoringList.Add(New EventListClass(LogIDX, LogDate, LogTime, LogStatusName, _
                                                                       LogPersonLastName, LogDeviceName, LogDoorName, LogReaderName, LogInputName, _
                                                                       LogLocationArea, LogLocationFloor, LogCompanyName, LogDepartmentName, LogTitleName, _
                                                                       LogPersonID, LogRFID, LogType, LogStatus, LogIDType))

                                AlarmWarning.setReaderEventStatusGridDataSource(AlarmWarning.ReaderEventMonitoringList)
                                AlarmWarning.tcgEventStatus.SelectedTabPageIndex = 0
                            Else


                                ' Events of any LogType other than "0" go to the input list and
                                ' tab 1, with the same trim-then-add cap.
                                If AlarmWarning.InputEventMonitoringList.Count > 500 Then
                                    AlarmWarning.InputEventMonitoringList.RemoveRange(0, AlarmWarning.InputEventMonitoringList.Count - 500)
                                End If
                                AlarmWarning.InputEventMonitoringList.Add(New EventListClass(LogIDX, LogDate, LogTime, LogStatusName, _
                                                                       LogPersonLastName, LogDeviceName, LogDoorName, LogReaderName, LogInputName, _
                                                                       LogLocationArea, LogLocationFloor, LogCompanyName, LogDepartmentName, LogTitleName, _
                                                                       LogPersonID, LogRFID, LogType, LogStatus, LogIDType))

                                AlarmWarning.setInputEventStatusGridDataSource(AlarmWarning.InputEventMonitoringList)
                                AlarmWarning.tcgEventStatus.SelectedTabPageIndex = 1

                            End If
                        Catch ex As Exception

                        End Try
                    End If

                    ' LogType "3" with LogStatus "0" or "1" brings up the fire warning, which is
                    ' created again if showing it fails.
                    If LogType = "3" AndAlso (LogStatus = "0" Or LogStatus = "1") Then
                        Try
                            FireWarning.Show()
                        Catch
                            FireWarning = New CyteTecon.FireWarning
                            FireWarning.Show()
                        End Try
                    End If
                Else
                    Exit While
                End If

                ' Lets the form repaint and handle input after each row; this is why the tick
                ' handler stops the timer first.
                Application.DoEvents()

            End While
            Finally
            ' The reader is closed even when an exception leaves the loop early.
            readEventStatus.Close()
            End Try
        End If
        readEventStatus = Nothing

    End Sub

    ''' <summary>
    ''' Binds the list to the grid and maps columns 0–18 by position to EventListClass property
    ''' names, so the view must already define at least 19 columns in this order. BeginUpdate and
    ''' EndUpdate keep the grid from redrawing between the individual changes.
    ''' </summary>
    Private Sub setEventStatusGridDataSource(ByVal DataSource As ArrayList)
        With gvEventStatus
            .BeginUpdate()
            grdEventStatus.DataSource = DataSource
            .Columns.Item(0).FieldName = "LogDate"
            .Columns.Item(1).FieldName = "LogTime"
            .Columns.Item(2).FieldName = "LogStatusName"
            .Columns.Item(3).FieldName = "LogPersonLastName"
            .Columns.Item(4).FieldName = "LogDoorName"
            .Columns.Item(5).FieldName = "LogReaderName"
            .Columns.Item(6).FieldName = "LogInputName"
            .Columns.Item(7).FieldName = "LogLocationArea"
            .Columns.Item(8).FieldName = "LogLocationFloor"
            .Columns.Item(9).FieldName = "LogCompanyName"
            .Columns.Item(10).FieldName = "LogDepartmentName"
            .Columns.Item(11).FieldName = "LogTitleName"
            .Columns.Item(12).FieldName = "LogPersonID"
            .Columns.Item(13).FieldName = "LogRFID"
            .Columns.Item(14).FieldName = "LogDeviceName"
            .Columns.Item(15).FieldName = "LogType"
            .Columns.Item(16).FieldName = "LogStatus"
            .Columns.Item(17).FieldName = "LogIDType"
            .Columns.Item(18).FieldName = "LogIDX"


            ' Caption indices do not follow column order; for example, column 4 (door) takes entry
            ' 9 and column 13 (RFID) takes entry 4.
            .Columns.Item(0).Caption = grdColEventStatus(0)
            .Columns.Item(1).Caption = grdColEventStatus(1)
            .Columns.Item(2).Caption = grdColEventStatus(2)
            .Columns.Item(3).Caption = grdColEventStatus(3)
            .Columns.Item(4).Caption = grdColEventStatus(9)
            .Columns.Item(5).Caption = grdColEventStatus(8)
            .Columns.Item(6).Caption = grdColEventStatus(7)
            .Columns.Item(7).Caption = grdColEventStatus(11)
            .Columns.Item(8).Caption = grdColEventStatus(12)
            .Columns.Item(9).Caption = grdColEventStatus(13)
            .Columns.Item(10).Caption = grdColEventStatus(14)
            .Columns.Item(11).Caption = grdColEventStatus(15)
            .Columns.Item(12).Caption = grdColEventStatus(17)
            .Columns.Item(13).Caption = grdColEventStatus(4)
            .Columns.Item(17).Caption = grdColEventStatus(5)
            .Columns.Item(18).Caption = "Index"
            .Columns.Item(14).Caption = "Cont. "
            .Columns.Item(15).Caption = grdColEventStatus(18)
            .Columns.Item(16).Caption = grdColEventStatus(19)

            ' The device, type and status columns stay bound but hidden. They remain in the data
            ' source for filtering, grouping or a restored layout.
            .Columns.Item(14).Visible = False
            .Columns.Item(15).Visible = False
            .Columns.Item(16).Visible = False

            ' The grid is display-only: rows can't be added, deleted or edited.
            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.Editable = False
            .OptionsBehavior.KeepFocusedRowOnUpdate = False
            .OptionsBehavior.ReadOnly = True
            .RefreshData()

            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            ' A transparent focused-row background keeps the focused row looking like the others
            ' when new rows arrive.
            .Appearance.FocusedRow.BackColor = Color.Transparent
            .EndUpdate()
        End With

    End Sub
End Class
