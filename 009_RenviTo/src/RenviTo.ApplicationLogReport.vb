' Deletes expired rows from the connection log and the cardholder management log, then loads one
' of those two logs for a chosen date range into a read-only grid and can send that grid to a
' print preview. The preview button runs the purge first, checks that both dates are filled in,
' and then runs the query and grid setup. The radio group's index decides the log kind in every
' handler: 0 means the connection log and any other index means the cardholder log. The report
' button takes the grid that matches that index and prints whatever it already holds, without
' querying again. A second radio group turns the event checklist on or off.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonFunctions
Imports CyteTecon.CommonMessage

Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    'Common Message

    'Report Caption

    'Grid Column

#Region "Click Event - Application Log & UserMngt Log"

    'Manage the Application Log And UserMngt Log
    Private Sub ManageAppLogUserMngtLog()
        Dim comCLog As OleDbCommand
        Dim comULog As OleDbCommand
        Dim sql As String

        'Application Connection Log = keep 1 Year
        sql = "DELETE FROM App_Connect_Log WHERE ConLog_UpdateDateTime < " & Format(Now.Date.AddMonths(-12), "yyyyMMdd")
        ' The cutoff is put into the SQL without quotes, so it is compared as an eight-digit
        ' number; only rows older than the day exactly twelve months before today are removed. Any
        ' failure is swallowed, so a purge error never stops the preview that follows.
        Try
            comCLog = New OleDbCommand(sql, gDatabaseConnection)
            comCLog.ExecuteNonQuery()
        Catch

        End Try

        'UserMngt Log = keep 3 Years
        sql = "DELETE FROM App_Cardholder_Mngt_Log WHERE Cardholder_Mngt_UpdateDateTime < " & Format(Now.Date.AddYears(-3), "yyyyMMdd")
        ' Same pattern with a three-year cutoff; an error here is ignored as well.
        Try
            comULog = New OleDbCommand(sql, gDatabaseConnection)
            comULog.ExecuteNonQuery()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Queries the selected log and binds it to its grid, sets column fields, captions and
    ''' visibility, then applies any saved user layout on top.
    ''' </summary>
    Private Sub PreviewAppLogUserMngtLogReport()
        Dim grdDataSet As New DataSet
        Dim strStartDate As String
        Dim strEndDate As String
        Dim strSQL As String

        ' The wait dialog stays on screen while the query and binding run, and is disposed when
        ' the Using block ends.
        Using menuWait As New WaitDialogForm(msg0902, msg0901)
            Cursor.Current = Cursors.WaitCursor

            ' Both bounds use yyyyMMdd, so comparing them as text follows date order; both ends
            ' are inclusive, and a start later than the end returns no rows.
            strStartDate = Format(dtAppUserLogStart.DateTime, "yyyyMMdd")
            strEndDate = Format(dtAppUserLogEnd.DateTime, "yyyyMMdd")

            ' Index 0 selects the connection log; every other index falls through to the
            ' cardholder log branch.
            If rgAppLogUserLogType.SelectedIndex = 0 Then 'Application Connection Log

                lcAppConnLogGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lcUserMngtLogReport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' Unbinding first means a failed query does not leave the previous result set on
                ' screen.
                grdAppConnLog.DataSource = Nothing

                strSQL = "SELECT "
                strSQL &= " ConLog_IPAddress"
                strSQL &= ",ConLog_ID"
                strSQL &= ",ConLog_ID_Name"
                strSQL &= ",ConLog_Operation"
                strSQL &= ",ConLog_ConType"
                strSQL &= ",ConLog_ConDateTime"
                strSQL &= " FROM App_Connect_Log"
                strSQL &= " WHERE"
                ' The N prefix makes each bound a Unicode literal; the values come only from the
                ' date editors' formatting.
                strSQL &= " ConLog_UpdateDateTime >= N'" & strStartDate & "'"
                strSQL &= " AND ConLog_UpdateDateTime <= N'" & strEndDate & "'"
                strSQL &= " ORDER BY ConLog_ConDateTime"

                ' Only the first table of the returned DataSet is bound below.
                grdDataSet = cmdGetDataSet(strSQL, "AppConnLog")


                With gvAppConnLog
                    ' BeginUpdate holds back repainting until EndUpdate, while the data source and
                    ' the column settings change together.
                    .BeginUpdate()
                    grdAppConnLog.DataSource = grdDataSet.Tables(0).DefaultView
                    With gvAppConnLog
                        .OptionsBehavior.Editable = False
                        ' Columns are addressed by position, so the designer view must already
                        ' have at least six columns; each one is bound here to a query field.
                        .Columns(0).FieldName = "ConLog_IPAddress"
                        .Columns(1).FieldName = "ConLog_ID"
                        .Columns(2).FieldName = "ConLog_ID_Name"
                        .Columns(3).FieldName = "ConLog_Operation"
                        .Columns(4).FieldName = "ConLog_ConType"
                        .Columns(5).FieldName = "ConLog_ConDateTime"
                        ' The caption array is read from index 1, so column 0 gets
                        ' grdAppConnLogCol(1), and so on up to element 6.
                        .Columns(0).Caption = grdAppConnLogCol(1)
                        .Columns(1).Caption = grdAppConnLogCol(2)
                        .Columns(2).Caption = grdAppConnLogCol(3)
                        .Columns(3).Caption = grdAppConnLogCol(4)
                        .Columns(4).Caption = grdAppConnLogCol(5)
                        .Columns(5).Caption = grdAppConnLogCol(6)
                        .Columns(0).Visible = True
                        .Columns(1).Visible = True
                        .Columns(2).Visible = True
                        .Columns(3).Visible = True
                        .Columns(4).Visible = True
                        .Columns(5).Visible = True
                        ' Widths are fitted to the rows just loaded.
                        .BestFitColumns()
                    End With
                    .EndUpdate()
                    Try
                        ' A saved layout file overrides the column settings above. If the file is
                        ' missing or cannot be read, the exception is caught and the defaults
                        ' stay. Expanding groups and clearing the find text are then skipped too,
                        ' because they come after the restore inside the same Try.
                        .RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\RenviTo_grdAppConnLog.xml")
                        gvAppConnLog.ExpandAllGroups()
                        .FindFilterText = ""
                    Catch
                    End Try
                End With


            Else

                ' Mirror of the first branch for the cardholder log: show its grid and hide the
                ' connection grid.
                lcUserMngtLogReport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lcAppConnLogGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                grdUserMngtLog.DataSource = Nothing

                strSQL = "SELECT "
                strSQL &= " Cardholder_Mngt_UserID"
                strSQL &= ",Cardholder_Mngt_UserName"
                strSQL &= ",Cardholder_Mngt_IPAddress"
                strSQL &= ",Cardholder_Mngt_DateTime"
                strSQL &= ",Cardholder_Mngt_Type"
                strSQL &= ",Cardholder_Mngt_Type_Name"
                strSQL &= ",Cardholder_Mngt_CardholderID"
                strSQL &= ",Cardholder_Mngt_Contents"
                strSQL &= ",Cardholder_Mngt_Remark"
                strSQL &= " FROM App_Cardholder_Mngt_Log"
                strSQL &= " WHERE"
                strSQL &= " Cardholder_Mngt_UpdateDateTime >= N'" & strStartDate & "'"
                strSQL &= " AND Cardholder_Mngt_UpdateDateTime <= N'" & strEndDate & "'"
                strSQL &= " ORDER BY Cardholder_Mngt_DateTime"

                grdDataSet = cmdGetDataSet(strSQL, "UserMngtLog")


                With gvUserMngtLog
                    .BeginUpdate()
                    grdUserMngtLog.DataSource = grdDataSet.Tables(0).DefaultView
                    With gvUserMngtLog
                        .OptionsBehavior.Editable = False
                        ' This view needs at least nine columns in designer order, matched to the
                        ' nine selected fields.
                        .Columns(0).FieldName = "Cardholder_Mngt_UserID"
                        .Columns(1).FieldName = "Cardholder_Mngt_UserName"
                        .Columns(2).FieldName = "Cardholder_Mngt_IPAddress"
                        .Columns(3).FieldName = "Cardholder_Mngt_DateTime"
                        .Columns(4).FieldName = "Cardholder_Mngt_Type"
                        .Columns(5).FieldName = "Cardholder_Mngt_Type_Name"
                        .Columns(6).FieldName = "Cardholder_Mngt_CardholderID"
                        .Columns(7).FieldName = "Cardholder_Mngt_Contents"
                        .Columns(8).FieldName = "Cardholder_Mngt_Remark"

                        .Columns(0).Caption = grdUserMngtLogCol(1)
                        .Columns(1).Caption = grdUserMngtLogCol(2)
                        .Columns(2).Caption = grdUserMngtLogCol(3)
                        .Columns(3).Caption = grdUserMngtLogCol(4)
                        .Columns(4).Caption = grdUserMngtLogCol(5)
                        .Columns(5).Caption = grdUserMngtLogCol(6)
                        .Columns(6).Caption = grdUserMngtLogCol(7)
                        .Columns(7).Caption = grdUserMngtLogCol(8)
                        .Columns(8).Caption = grdUserMngtLogCol(9)

                        .Columns(0).Visible = True
                        .Columns(1).Visible = True
                        .Columns(2).Visible = True
                        .Columns(3).Visible = True
                        ' The type code and cardholder ID columns stay bound but start hidden, so
                        ' a saved layout can still show them.
                        .Columns(4).Visible = False
                        .Columns(5).Visible = True
                        .Columns(6).Visible = False
                        .Columns(7).Visible = True
                        .Columns(8).Visible = True
                        .BestFitColumns()
                    End With
                    .EndUpdate()
                    Try
                        .RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\RenviTo_grdUserMngtLog.xml")
                        gvUserMngtLog.ExpandAllGroups()
                        .FindFilterText = ""
                    Catch
                    End Try
                End With


            End If

        End Using

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Only swaps which grid is visible; neither grid is reloaded, so each keeps its last result.
    ''' </summary>
    Private Sub rgAppLogUserLogType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgAppLogUserLogType.SelectedIndexChanged
        'select which type of log
        If rgAppLogUserLogType.SelectedIndex = 0 Then
            lcUserMngtLogReport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcAppConnLogGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lcAppConnLogGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcUserMngtLogReport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' The purge runs before the date check, so every click deletes expired rows even when a date
    ''' is empty.
    ''' </summary>
    Private Sub btnAppUserMngtPreview_Click(sender As Object, e As EventArgs) Handles btnAppUserMngtPreview.Click
        'Manage the Log
        ManageAppLogUserMngtLog()

        'Check input field
        If dtAppUserLogStart.Text = "" Or dtAppUserLogEnd.Text = "" Then
            ' If either date box is blank, the message is shown and nothing is queried.
            MsgBox(msg0011, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            Exit Sub
        End If

        'Start to select the report
        PreviewAppLogUserMngtLogReport()

    End Sub


    ''' <summary>
    ''' Sends the grid matching the current log type to PreviewReport, using the rows it already
    ''' holds.
    ''' </summary>
    Private Sub btnAppUserMngtReport_Click(sender As Object, e As EventArgs) Handles btnAppUserMngtReport.Click

        Dim thisControl As GridControl = Nothing
        Dim strCaption As String

        ' Clears any earlier document from the shared link before the new grid is handed to it.
        PrintableComponentLink.ClearDocument()

        'grid data report
        If rgAppLogUserLogType.SelectedIndex = 0 Then
            thisControl = grdAppConnLog
            strCaption = itm0601
        Else
            thisControl = grdUserMngtLog
            strCaption = itm0602
        End If
        ' Landscape is set on the link before PreviewReport is called for this grid and caption.
        PrintableComponentLink.Landscape = True 'default landscape
        PreviewReport(thisControl, strCaption)

    End Sub

#End Region

#Region "Event list"

    Private Sub rgEventListOption_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgEventListOption.SelectedIndexChanged
        ' Index 0 enables the event checklist; any other option disables it.
        If rgEventListOption.SelectedIndex = 0 Then
            clbEvtReportEventList.Enabled = True
        Else
            clbEvtReportEventList.Enabled = False
        End If
    End Sub

#End Region


End Class
