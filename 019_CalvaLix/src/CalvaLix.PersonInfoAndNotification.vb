' Shows access-control events on screen and looks up the notification settings behind them. The
' row-style handler colours each grid row from its LogType and LogStatus codes. DisplayPersonInfo
' shifts a three-slot panel of recent people down by one and puts the newest event in slot 1.
' RetriveImageFROMDB supplies the photo for that slot. CheckEventNotification reads flags from the
' device tables and decides whether an event should raise a "Notify" or "Alarm" result.
' InitCommDeviceStatus resets stored device status, and the timer tick runs CheckCommStatus with
' the timer paused.
Imports System.Threading
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraGrid.Views.Grid

Imports CyteTecon.Common
Imports CyteTecon.DatabaseHelper
Imports System.IO

Partial Public Class CalvaLix
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Display texts for LogIDType codes "0" to "8", with itm0050 for "0" through itm0058 for "8".
    ''' The row-style handler writes them into the LogIDType cell of LogType "0" rows. They are not
    ''' assigned in this file, so they must be set before the grid is styled.
    ''' </summary>
    Dim itm0050 As String
    Dim itm0051 As String
    Dim itm0052 As String
    Dim itm0053 As String
    Dim itm0054 As String
    Dim itm0055 As String
    Dim itm0056 As String
    Dim itm0057 As String
    Dim itm0058 As String

    ''' <summary>
    ''' Runs once per painted row and picks colours from the row's display text, so LogType and
    ''' LogStatus are compared as strings. Each LogType has its own status vocabulary: single digits
    ''' for "1", "0"/"1"/"70" for "3", and two-character codes for "u". Statuses not listed keep
    ''' whatever colour was set before the status check.
    ''' </summary>
    Private Sub gvEventStatus_RowStyle(
       ByVal sender As Object,
       ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvEventStatus.RowStyle
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Negative handles are group or special rows, which have no data cells to read.
            If e.RowHandle >= 0 Then
                Dim strCheckType As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns("LogType"))
                Dim strCheckStatus As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns("LogStatus"))
                Dim strCheckIDType As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns("LogIDType"))
                If strCheckType = "0" Then
                    e.Appearance.ForeColor = lbViewTitle.ForeColor
                    ' LogType "0" is the only branch that treats the status as a number. For
                    ' example, status "9" gives 9 > 7, so the row is white on OrangeRed, while
                    ' status "7" keeps the title colour. A non-numeric status throws here and is
                    ' caught below, which skips the rest of the handler for that row.
                    If CInt(strCheckStatus) > 7 Then
                        e.Appearance.ForeColor = Color.White
                        e.Appearance.BackColor = Color.OrangeRed
                    End If
                    ' Writing the text into the cell changes its display text. On later repaints
                    ' the code no longer matches "0"–"8" unless the item text itself is one of
                    ' those codes, so each row is rewritten only once.
                    Select Case strCheckIDType
                        Case "0"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0050)
                        Case "1"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0051)
                        Case "2"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0052)
                        Case "3"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0053)
                        Case "4"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0054)
                        Case "5"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0055)
                        Case "6"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0056)
                        Case "7"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0057)
                        Case "8"
                            view.SetRowCellValue(e.RowHandle, view.Columns("LogIDType"), itm0058)
                    End Select
                ElseIf strCheckType = "1" Then
                    ' Default colour for LogType "1". The Select below overrides it for statuses
                    ' "0" to "7"; any other status stays ForestGreen on the default background.
                    e.Appearance.ForeColor = Color.ForestGreen
                    Select Case strCheckStatus
                        Case "0"
                            e.Appearance.ForeColor = Color.ForestGreen
                            e.Appearance.BackColor = Color.Empty
                        Case "1"
                            e.Appearance.ForeColor = Color.GreenYellow
                            e.Appearance.BackColor = Color.Empty
                        Case "2", "3", "4", "6"
                            e.Appearance.ForeColor = Color.Red
                            e.Appearance.BackColor = Color.White
                        Case "5", "7"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.DimGray
                    End Select
                ElseIf strCheckType = "3" Then
                    e.Appearance.ForeColor = Color.Red
                    ' The Or here evaluates both sides, which is harmless with plain string
                    ' comparisons.
                    If strCheckStatus = "0" Or strCheckStatus = "1" Then
                        e.Appearance.ForeColor = Color.White
                        e.Appearance.BackColor = Color.Red
                    ElseIf strCheckStatus = "70" Then
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = Color.White
                    End If
                ElseIf strCheckType = "u" Then
                    ' "u" statuses are exact two-character strings, so "0" or "1" would match no
                    ' case and the row would keep default colours.
                    Select Case strCheckStatus
                        Case "00"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.DimGray
                        Case "01"
                            e.Appearance.ForeColor = Color.Red
                            e.Appearance.BackColor = Color.White
                        Case "02"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.OrangeRed
                        Case "03"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.DimGray
                        Case "10"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.DimGray
                        Case "11"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.DarkOrange
                        Case "20"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.Red
                        Case "30"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.DimGray
                        Case "31"
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.DimGray
                        Case "32"
                            e.Appearance.ForeColor = Color.Red
                            e.Appearance.BackColor = Color.White
                    End Select
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called with one new event. Slots are copied 2→3 first, then 1→2, and only then is slot 1
    ''' overwritten. Doing it in the reverse order would copy the same new event into every slot.
    ''' BeginUpdate/EndUpdate around the changes make the group repaint once instead of once per
    ''' label.
    ''' </summary>
    Private Sub DisplayPersonInfo(ByVal strLogPersonID As String,
                                  ByVal strLogPersonLastName As String,
                                  ByVal strLogCompanyName As String,
                                  ByVal strLogDepartmentName As String,
                                  ByVal strLogDate As String,
                                  ByVal strLogTime As String,
                                  ByVal strLogReaderName As String,
                                  ByVal strLogDoorName As String,
                                  ByVal strLogStatusName As String,
                                  ByVal strLogType As String,
                                  ByVal strLogStatus As String)
        grpDetail.BeginUpdate()

        Try
            ' Slot 3 takes the image reference from slot 2 itself, not a copy, so after the shift
            ' two slots briefly share one Image object.
            picEdit3.Image = picEdit2.Image
        Catch ex As Exception
        End Try
        lbPerson3Name.Text = lbPerson2Name.Text
        lbPerson3EventDateTime.Text = lbPerson2EventDateTime.Text
        lbPerson3DoorReaderName.Text = lbPerson2DoorReaderName.Text
        lbPerson3CompDeptName.Text = lbPerson2CompDeptName.Text
        lbPerson3Status.Text = lbPerson2Status.Text

        Try
            lbPerson3EventDateTime.ForeColor = lbPerson2EventDateTime.ForeColor
        Catch ex As Exception
        End Try
        lbPerson3Name.ForeColor = lbPerson2Name.ForeColor
        lbPerson3DoorReaderName.ForeColor = lbPerson2DoorReaderName.ForeColor
        lbPerson3CompDeptName.ForeColor = lbPerson2CompDeptName.ForeColor
        lbPerson3Status.ForeColor = lbPerson2Status.ForeColor

        Try
            picEdit2.Image = picEdit1.Image
        Catch ex As Exception
        End Try
        lbPerson2Name.Text = lbPerson1Name.Text
        lbPerson2EventDateTime.Text = lbPerson1EventDateTime.Text
        lbPerson2DoorReaderName.Text = lbPerson1DoorReaderName.Text
        lbPerson2CompDeptName.Text = lbPerson1CompDeptName.Text
        lbPerson2Status.Text = lbPerson1Status.Text

        lbPerson2Name.ForeColor = lbPerson1Name.ForeColor
        lbPerson2EventDateTime.ForeColor = lbPerson1EventDateTime.ForeColor
        lbPerson2DoorReaderName.ForeColor = lbPerson1DoorReaderName.ForeColor
        lbPerson2CompDeptName.ForeColor = lbPerson1CompDeptName.ForeColor
        lbPerson2Status.ForeColor = lbPerson1Status.ForeColor

        Try
            ' RetriveImageFROMDB clears picEdit1 first, so a failed lookup cannot leave the
            ' previous person's photo in slot 1. It also sets a placeholder when no photo is
            ' found.
            RetriveImageFROMDB(strLogPersonID.Trim(), picEdit1)
        Catch ex As Exception
        End Try
        lbPerson1Name.Text = strLogPersonLastName
        lbPerson1EventDateTime.Text = strLogDate & "  " & strLogTime
        lbPerson1DoorReaderName.Text = strLogDoorName & " - " & strLogReaderName
        lbPerson1CompDeptName.Text = strLogCompanyName & " - " & strLogDepartmentName
        lbPerson1Status.Text = strLogStatusName

        Try
            ' Covers the first calls after start-up, when slots 2 and 3 may still have received a
            ' null image from an empty slot 1.
            If picEdit1.Image Is Nothing Then
                picEdit1.Image = My.Resources.PersonPic
            End If
            If picEdit2.Image Is Nothing Then
                picEdit2.Image = My.Resources.PersonPic
            End If
            If picEdit3.Image Is Nothing Then
                picEdit3.Image = My.Resources.PersonPic
            End If
        Catch ex As Exception
        End Try

        ' The name colour depends only on the event type and status. Type "0" uses the colour of
        ' lkExit unless the status is non-zero, in which case it is Red. Any type other than "0",
        ' "1" or "3" leaves the default Color value (Color.Empty), so the labels fall back to
        ' their inherited colour.
        Dim NameBKColor As Color
        If strLogType = "0" Then
            NameBKColor = lkExit.ForeColor
            If strLogStatus <> "0" Then
                NameBKColor = Color.Red
            End If
        ElseIf strLogType = "1" Then
            NameBKColor = Color.GreenYellow
        ElseIf strLogType = "3" Then
            NameBKColor = Color.OrangeRed
        End If

        lbPerson1Name.ForeColor = NameBKColor
        lbPerson1Status.ForeColor = NameBKColor

        grpDetail.EndUpdate()
    End Sub

    ''' <summary>
    ''' Loads one person's photo from Data_Person into the given control, using the global login
    ''' settings for the connection. The control ends with either the stored photo or the PersonPic
    ''' resource, never null, unless assigning the resource itself fails.
    ''' </summary>
    Private Sub RetriveImageFROMDB(ByVal strPersonID As String, ByVal picControl As DevExpress.XtraEditors.PictureEdit)
        Dim strSELECT As String = "SELECT PersonID, PersonPhoto " & _
                                  " FROM Data_Person" & _
                                  " WHERE PersonID = @PersonID"
        Dim strCONN As String = "Password=" & gDatabaseLoginPassword & _
                                ";Persist Security Info=False;User ID=" & gDatabaseLoginID & _
                                ";Initial Catalog=" & gDatabaseName & _
                                ";Data Source=" & gDatabaseServer

        Dim Conn As New SqlClient.SqlConnection(strCONN)
        Dim Sql As New SqlClient.SqlCommand(strSELECT, Conn)
        Sql.Parameters.AddWithValue("@PersonID", strPersonID)

        picControl.Image = Nothing

        Try
            Conn.Open()
            Dim dtrImage As SqlClient.SqlDataReader
            ' CloseConnection ties the connection's life to the reader. The Finally block still
            ' closes the connection for the paths where no reader was created.
            dtrImage = Sql.ExecuteReader(CommandBehavior.CloseConnection)
            If dtrImage.Read Then
                ' GetBytes with a Nothing buffer returns the field's total length. VB array bounds
                ' are inclusive, so length − 1 as the upper bound gives exactly that many bytes: a
                ' 2048-byte photo gives bounds 0..2047.
                Dim arrImgValue(CInt(dtrImage.GetBytes(1, 0, Nothing, 0, Integer.MaxValue) - 1)) As Byte
                dtrImage.GetBytes(1, 0, arrImgValue, 0, arrImgValue.Length)
                ' The stream is left open because Image.FromStream needs its source stream for as
                ' long as the image is used.
                Dim mstmImageStream As MemoryStream = New MemoryStream(arrImgValue)
                picControl.Image = System.Drawing.Image.FromStream(mstmImageStream)
            End If
            dtrImage.Close()
        Catch ex As Exception
        Finally
            Conn.Close()
        End Try

        Try
            ' Reached after both success and failure, so a missing row, an unreadable blob or a
            ' connection error all end with the placeholder.
            If picControl.Image Is Nothing Then
                picControl.Image = My.Resources.PersonPic
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns "Notify", "Alarm" or "". A reader event (type "0") is checked against the reader's
    ''' ReaderNotification flag. Input events (type "1" or "2") are checked against
    ''' InputNotification and InputType, looked up from System_Device_Input or
    ''' System_Device_Input_Exp. Any other type returns "". Single quotes in the values are doubled
    ''' so they can sit inside the N'...' literals.
    ''' </summary>
    Private Function CheckEventNotification(ByVal paLogType As String,
                            ByVal paLogStatus As String,
                            ByVal paLogSystemWorkID As String,
                            ByVal paLogDeviceID As String,
                            ByVal paLogReaderID As String,
                            ByVal paLogInputMode As String,
                            ByVal paLogInputID As String,
                            ByVal paLogInputName As String) As String
        CheckEventNotification = ""
        Dim objResult As Object = Nothing
        Dim strResult As String = ""
        Dim strSELECT As String

        Dim strNotification As String
        Dim strType As String

        If paLogType = "0" Then
            strSELECT = "SELECT ReaderNotification" & _
                        " FROM System_Device_Reader" & _
                        " WHERE SystemWorkID = N'" & Replace(paLogSystemWorkID, "'", "''") & "'" & _
                        " AND DeviceID = N'" & Replace(paLogDeviceID, "'", "''") & "'" & _
                        " AND ReaderID = N'" & Replace(paLogReaderID, "'", "''") & "'"

            objResult = cmdExcuteScalar(strSELECT)

            Try
                ' A null result, or anything that cannot be compared or converted, counts as flag
                ' "0", meaning no notification.
                If objResult = Nothing Then
                    strResult = "0"
                Else
                    strResult = objResult.ToString
                End If
            Catch ex As Exception
                strResult = "0"
            End Try

            CheckEventNotification = IIf(strResult = "1", "Notify", "")
            ' Status zero always clears the result, even when the reader has notification turned
            ' on. For example, flag "1" with status "0" gives "".
            If CDbl(paLogStatus) = 0.0 Then CheckEventNotification = ""
        ElseIf paLogType = "1" Or paLogType = "2" Then
            ' Input modes "0"–"5" identify the input by device, mode and InputID. Any other mode,
            ' including an empty string, falls back to the _Exp table, which is keyed only by the
            ' input name.
            If paLogInputMode = "0" Or paLogInputMode = "1" Or paLogInputMode = "2" Or paLogInputMode = "3" Or paLogInputMode = "4" Or paLogInputMode = "5" Then
                strSELECT = "SELECT InputNotification" & _
                            " FROM System_Device_Input" & _
                            " WHERE SystemWorkID = N'" & Replace(paLogSystemWorkID, "'", "''") & "'" & _
                            " AND DeviceID = N'" & Replace(paLogDeviceID, "'", "''") & "'" & _
                            " AND InputStatusType = N'" & Replace(paLogInputMode, "'", "''") & "'" & _
                            " AND InputID = N'" & Replace(paLogInputID, "'", "''") & "'"

                objResult = cmdExcuteScalar(strSELECT)

                Try
                    If objResult = Nothing Then
                        strNotification = "0"
                    Else
                        strNotification = objResult.ToString
                    End If
                Catch ex As Exception
                    strNotification = "0"
                End Try

                ' Uses the same key as the notification query above, so both values describe the
                ' same input row. The two values are read by separate scalar queries.
                strSELECT = "SELECT InputType" & _
                            " FROM System_Device_Input" & _
                            " WHERE SystemWorkID = N'" & Replace(paLogSystemWorkID, "'", "''") & "'" & _
                            " AND DeviceID = N'" & Replace(paLogDeviceID, "'", "''") & "'" & _
                            " AND InputStatusType = N'" & Replace(paLogInputMode, "'", "''") & "'" & _
                            " AND InputID = N'" & Replace(paLogInputID, "'", "''") & "'"

                objResult = cmdExcuteScalar(strSELECT)

                Try
                    If objResult = Nothing Then
                        strType = "0"
                    Else
                        strType = objResult.ToString
                    End If
                Catch ex As Exception
                    strType = "0"
                End Try
            Else
                strSELECT = "SELECT InputNotification" & _
                            " FROM System_Device_Input_Exp" & _
                            " WHERE InputName = N'" & Replace(paLogInputName, "'", "''") & "'"

                objResult = cmdExcuteScalar(strSELECT)

                Try
                    If objResult = Nothing Then
                        strNotification = "0"
                    Else
                        strNotification = objResult.ToString
                    End If
                Catch ex As Exception
                    strNotification = "0"
                End Try

                strSELECT = "SELECT InputType" & _
                            " FROM System_Device_Input_Exp" & _
                            " WHERE InputName = N'" & Replace(paLogInputName, "'", "''") & "'"

                objResult = cmdExcuteScalar(strSELECT)

                Try
                    If objResult = Nothing Then
                        strType = "0"
                    Else
                        strType = objResult.ToString
                    End If
                Catch ex As Exception
                    strType = "0"
                End Try
            End If

            ' InputType "1" inputs alarm on statuses 2, 3, 4 and 6; every other type, including
            ' the default "0", alarms on statuses 1, 2 and 3. For example, type "0" with status
            ' "1" and notification "1" gives "Alarm", while type "1" with the same status gives
            ' "". Statuses outside the chosen set leave the result as "".
            If strType = "1" Then
                If paLogStatus = "2" Or paLogStatus = "3" Or paLogStatus = "4" Or paLogStatus = "6" Then
                    CheckEventNotification = IIf(strNotification = "1", "Alarm", "")
                End If
            Else
                If paLogStatus = "1" Or paLogStatus = "2" Or paLogStatus = "3" Then
                    CheckEventNotification = IIf(strNotification = "1", "Alarm", "")
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Writes zeroed strings into every status column, and each mask keeps its fixed width, for
    ''' example 16 characters for Log4Status.
    ''' </summary>
    Private Sub InitCommDeviceStatus(ByVal strSystemWorkID As String, ByVal strDeviceID As String)
        Dim strMAIN As String = "UPDATE Comm_Device_Status"
        strMAIN = strMAIN & " SET"
        strMAIN = strMAIN & "     ConnectionStatus = N'0',"
        strMAIN = strMAIN & "     CommunicationStatus = N'0',"
        strMAIN = strMAIN & "     CommActivated = N'0',"
        strMAIN = strMAIN & "     Log4Status = N'0000000000000000',"
        strMAIN = strMAIN & "     Log2Status = N'0000',"
        strMAIN = strMAIN & "     LogOutputStatus = N'00000000',"
        strMAIN = strMAIN & "     LogArmStatus = N'0000'"

        ' Both IDs must differ from "0" for the row filter to be added. A call such as ("0", "5")
        ' has no WHERE clause and resets every row in Comm_Device_Status.
        If strSystemWorkID <> "0" And strDeviceID <> "0" Then
            strMAIN = strMAIN & " WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        End If

        cmdExcuteNonQuery(strMAIN)
    End Sub

    Private Sub tmrCommAndDeviceStatus_Tick(sender As System.Object, e As System.EventArgs) Handles tmrCommAndDeviceStatus.Tick
        ' Disabling the timer while CheckCommStatus runs stops further ticks from starting another
        ' check before the current one returns. The timer is turned back on afterwards.
        tmrCommAndDeviceStatus.Enabled = False
        CheckCommStatus()
        tmrCommAndDeviceStatus.Enabled = True
    End Sub
End Class
