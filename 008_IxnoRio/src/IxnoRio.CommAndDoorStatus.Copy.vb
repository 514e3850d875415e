' Loads and shows communication and door status for devices on this form. SetCommRefresh resets
' per-device status arrays, indexed by system and device ID, for every row in Comm_Device_Status.
' ShowDoorList builds DoorMonitoringList from enabled doors and from standalone type-1 relay
' outputs, keeping only rows the user's area list allows, and hands it to
' setDoorStatusGridDataSource, which binds and formats gvDoorStatus. DisplayDoorStatus then finds
' grid rows by field name and writes contact, relay and arm text into them, so it needs
' ShowDoorList to have bound the grid first. gvCommStatus_RowStyle colours rows of the
' communication grid by their connection text.
Imports System.Resources
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports CyteTecon
Imports CyteTecon.UserAdministrativeAuthority

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Status Array"

#End Region

#Region "Grid Column Value"

#End Region

#Region "String Message Array"
    ' Door Of the device

#End Region

    ''' <summary>
    ''' Resets the shared status arrays for each device listed in Comm_Device_Status, so every known
    ''' device starts from the same placeholder values.
    ''' </summary>
    Private Sub SetCommRefresh()

        Dim mvReader As OleDb.OleDbDataReader
        Dim mvSQL As String
        Dim mvSystemID, mvDeviceID As Integer

        ' Rows come back ordered by system and then by device, so the arrays are filled in that
        ' order.
        mvSQL = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"

        mvReader = DatabaseHelper.cmdExcuteReader(mvSQL)
        If Not mvReader Is Nothing Then
            While (mvReader.Read())
                ' The two IDs are used directly as array indexes, so every value in the table must
                ' fall within the bounds of the status arrays.
                mvSystemID = mvReader("SystemWorkID")
                mvDeviceID = mvReader("DeviceID")

                ' Each slot gets a run of "a" characters. The main input string is 16 characters,
                ' the output string 8 and the arm string 4, which are lengths DisplayDoorStatus
                ' accepts for those arguments.
                arConnectionStatus(mvSystemID, mvDeviceID) = "a"
                arCommunicationStatus(mvSystemID, mvDeviceID) = "a"
                arCommActivated(mvSystemID, mvDeviceID) = "a"

                arLogMainInput4Status(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogMainInput2Status(mvSystemID, mvDeviceID) = "aaaa"
                arLogMainOutputStatus(mvSystemID, mvDeviceID) = "aaaaaaaa"
                arLogMainArmStatus(mvSystemID, mvDeviceID) = "aaaa"

                ' Every expansion-board input and output slot gets a 16-character string. 16 is
                ' also the only expansion output length for which DisplayDoorStatus writes relay
                ' text.
                arLogExpAEInput4Status1(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput4Status2(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput2Status1(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput2Status2(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREOutputStatus1(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREOutputStatus2(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status1(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status2(mvSystemID, mvDeviceID) = "aaaaaaaaaaaaaaaa"

            End While
            ' The reader is closed only when the query returned one.
            mvReader.Close()
        End If

        mvReader = Nothing

    End Sub

    Private Sub ShowCommList()

    End Sub

    Private Sub setCommStatusGridDataSource(ByVal DataSource As ArrayList)

    End Sub

    Private Sub DisplayCommStatus(ByVal paSystemWorkID As String, _
                                   ByVal paDeviceID As String, _
                                   ByVal paConnectionStatus As String, _
                                   ByVal paCommunicationStatus As String, _
                                   ByVal paCommActivated As String)

    End Sub

    ''' <summary>
    ''' Paints rows of the communication grid. Any exception, such as a missing column, is caught,
    ''' so a failure leaves the row with default styling and does not stop painting.
    ''' </summary>
    Private Sub gvCommStatus_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs)
        Try

            Dim View As GridView = CType(sender, GridView)
            ' Group rows have negative handles and are skipped, so only data rows are coloured.
            If e.RowHandle >= 0 Then

                ' Display text is read instead of the raw value, so the check below compares
                ' against the same localized text shown in the grid.
                Dim ConnectionStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("ConnectionStatus"))
                Dim CommunicationStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("CommunicationStatus"))

                If CommunicationStatus = grdColCommunicationStatus(8) Then
                End If

                ' When the connection text matches entry 6 of grdColCommunicationStatus, the row
                ' gets a red background and the title label's text colour.
                If ConnectionStatus = grdColCommunicationStatus(6) Then
                    e.Appearance.ForeColor = lbViewTitle.ForeColor
                    e.Appearance.BackColor = Color.Red
                End If


            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds DoorMonitoringList from scratch from three queries in a fixed order: doors,
    ''' main-board relay outputs not used as a door relay, and enabled expansion-board relay
    ''' outputs. It then rebinds the door grid. Status columns are left empty here and filled later
    ''' by DisplayDoorStatus.
    ''' </summary>
    Private Sub ShowDoorList()

        '---- Display Door  ------

        DoorMonitoringList = New ArrayList

        Dim mvSQL As String

        Dim mvSystemWorkID, mvDeviceID As String
        Dim mvExpBoardType, mvExpBoardIndex, mvDoorID As String
        Dim mvDoorName As String
        Dim mvDoorLocationArea, mvDoorLocationFloor As String

        Dim mvDoorEntryReader, mvDoorExitReader, mvDoorExit As String
        Dim mvDoorContact, mvDoorRelay As String
        Dim mvDoorContactStatus, mvDoorRelayStatus, mvDoorArmStatus As String
        Dim mvDoorStatus As String

        mvSQL = "SELECT * "
        mvSQL += " FROM System_Device_Door"
        ' A NULL DoorEnable counts as enabled, so only doors explicitly set to '0' are left out.
        mvSQL += " WHERE DoorEnable <> N'0' OR DoorEnable IS NULL"
        mvSQL += " ORDER BY DoorLocationArea, DoorLocationFloor, DoorName"

        Dim Reader As OleDb.OleDbDataReader = DatabaseHelper.cmdExcuteReader(mvSQL)

        If Not Reader Is Nothing Then

            While (Reader.Read())

                mvSystemWorkID = Reader("SystemWorkID").ToString
                mvDeviceID = Reader("DeviceID").ToString

                ' Main-board doors get empty board type and index. DisplayDoorStatus uses these
                ' empty values to send a row to its main-board branch.
                mvExpBoardType = ""
                mvExpBoardIndex = ""

                mvDoorID = Reader("DoorID").ToString
                mvDoorName = Reader("DoorName").ToString

                mvDoorLocationArea = Reader("DoorLocationArea").ToString
                mvDoorLocationFloor = Reader("DoorLocationFloor").ToString

                mvDoorEntryReader = Reader("DoorEntryReader").ToString
                mvDoorExitReader = Reader("DoorExitReader").ToString
                mvDoorExit = Reader("DoorExit").ToString
                mvDoorContact = Reader("DoorContact").ToString
                mvDoorRelay = Reader("DoorRelay").ToString

                ' Status text starts empty and is filled only when DisplayDoorStatus receives data
                ' for this device.
                mvDoorContactStatus = ""
                mvDoorRelayStatus = ""
                mvDoorArmStatus = ""
                mvDoorStatus = ""

                ' When the first authorized entry is "ALL", every row is added and the remaining
                ' entries are ignored.
                If gUserAuthAreaList(0) = "ALL" Then

                    DoorMonitoringList.Add( _
                    New DoorStatusClass( _
                            mvSystemWorkID, mvDeviceID, _
                            mvExpBoardType, mvExpBoardIndex, _
                            mvDoorID, mvDoorName, _
                            mvDoorLocationArea, mvDoorLocationFloor, _
                            mvDoorEntryReader, mvDoorExitReader, mvDoorExit, _
                            mvDoorContact, mvDoorRelay, mvDoorContactStatus, _
                            mvDoorRelayStatus, mvDoorArmStatus, mvDoorStatus))

                Else

                    For i As Integer = 0 To gUserAuthAreaList.Count - 1

                        ' Each entry is matched against "Area || Floor". For example, area "B1"
                        ' with floor "2" must match the entry "B1 || 2" exactly. If the list holds
                        ' the same entry twice, the row is added twice.
                        If gUserAuthAreaList(i) = mvDoorLocationArea & " || " & mvDoorLocationFloor Then

                            DoorMonitoringList.Add( _
                            New DoorStatusClass( _
                                mvSystemWorkID, mvDeviceID, _
                                mvExpBoardType, mvExpBoardIndex, _
                                mvDoorID, mvDoorName, _
                                mvDoorLocationArea, mvDoorLocationFloor, _
                                mvDoorEntryReader, mvDoorExitReader, mvDoorExit, _
                                mvDoorContact, mvDoorRelay, mvDoorContactStatus, _
                                mvDoorRelayStatus, mvDoorArmStatus, mvDoorStatus))


                        End If
                    Next

                End If

            End While

            Reader.Close()

        End If

        Reader = Nothing

        '--------------------------------------------------------------------------

        '------------------- show Parking Lot adding of the Relay -----------------
        mvSQL = "SELECT System_Device_Output.SystemWorkID, System_Device_Output.DeviceID, System_Device_Output.OutputID, System_Device_Output.OutputName, "
        mvSQL += " System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, System_Device_Output.OutputType, System_Device_Door.DoorRelay"
        ' The left join with the DoorRelay IS NULL filter keeps only type-1 outputs that no door
        ' on the same system and device uses as its relay, so an output is not shown both as a
        ' door and as a standalone relay.
        mvSQL += " FROM System_Device_Output LEFT OUTER JOIN System_Device_Door ON"
        mvSQL += "             System_Device_Output.SystemWorkID = System_Device_Door.SystemWorkID AND"
        mvSQL += "             System_Device_Output.DeviceID = System_Device_Door.DeviceID And"
        mvSQL += "             System_Device_Output.OutputID = System_Device_Door.DoorRelay"
        mvSQL += " WHERE (System_Device_Output.OutputType = N'1') AND (System_Device_Door.DoorRelay IS NULL)"
        mvSQL += " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        Reader = DatabaseHelper.cmdExcuteReader(mvSQL)

        If Not Reader Is Nothing Then
            While (Reader.Read())

                mvSystemWorkID = Reader("SystemWorkID").ToString
                mvDeviceID = Reader("DeviceID").ToString

                mvExpBoardType = ""
                mvExpBoardIndex = ""

                ' "DL" replaces a door ID for rows built from outputs. These rows have no readers
                ' or contact, so DisplayDoorStatus's contact and arm lookups fail when they
                ' convert the empty text, and those cells stay blank.
                mvDoorID = "DL"

                mvDoorName = Reader("OutputName").ToString
                mvDoorLocationArea = Reader("OutputLocationArea").ToString
                mvDoorLocationFloor = Reader("OutputLocationFloor").ToString

                mvDoorEntryReader = ""
                mvDoorExitReader = ""
                mvDoorExit = ""
                mvDoorContact = ""
                ' The output ID is stored as the relay number. DisplayDoorStatus uses it as a
                ' 1-based position in the main-board output status string.
                mvDoorRelay = Reader("OutputID").ToString

                mvDoorContactStatus = ""
                mvDoorRelayStatus = ""
                mvDoorArmStatus = ""
                mvDoorStatus = ""

                If gUserAuthAreaList(0) = "ALL" Then

                    DoorMonitoringList.Add( _
                    New DoorStatusClass( _
                            mvSystemWorkID, mvDeviceID, _
                            mvExpBoardType, mvExpBoardIndex, _
                            mvDoorID, mvDoorName, _
                            mvDoorLocationArea, mvDoorLocationFloor, _
                            mvDoorEntryReader, mvDoorExitReader, mvDoorExit, _
                            mvDoorContact, mvDoorRelay, mvDoorContactStatus, _
                            mvDoorRelayStatus, mvDoorArmStatus, mvDoorStatus))

                Else

                    For i As Integer = 0 To gUserAuthAreaList.Count - 1

                        If gUserAuthAreaList(i) = mvDoorLocationArea & " || " & mvDoorLocationFloor Then

                            DoorMonitoringList.Add( _
                            New DoorStatusClass( _
                                mvSystemWorkID, mvDeviceID, _
                                mvExpBoardType, mvExpBoardIndex, _
                                mvDoorID, mvDoorName, _
                                mvDoorLocationArea, mvDoorLocationFloor, _
                                mvDoorEntryReader, mvDoorExitReader, mvDoorExit, _
                                mvDoorContact, mvDoorRelay, mvDoorContactStatus, _
                                mvDoorRelayStatus, mvDoorArmStatus, mvDoorStatus))


                        End If

                    Next

                End If

            End While

            Reader.Close()

        End If

        Reader = Nothing
        '--------------------------------------------------------------------------

        '-------- Parking Lot relay added by the relay expansion board  -----------
        mvSQL = "SELECT SystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, OutputID, "
        mvSQL += "     OutputName, OutputLocationArea, OutputLocationFloor, OutputType"
        mvSQL += " FROM System_Device_Output_Exp"
        ' Expansion outputs need type '1' and must be enabled. This query has no door join, so
        ' none of these outputs is excluded for being used as a door relay.
        mvSQL += " WHERE OutputType = N'1' AND OutputEnable = N'1'"
        mvSQL += " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        Reader = DatabaseHelper.cmdExcuteReader(mvSQL)

        If Not Reader Is Nothing Then

            While (Reader.Read())

                mvSystemWorkID = Reader("SystemWorkID").ToString
                mvDeviceID = Reader("DeviceID").ToString

                ' Board type and index are kept so that DisplayDoorStatus can choose which
                ' expansion output string to read. Type "1" with index "0" uses the first string
                ' and index "1" uses the second.
                mvExpBoardType = Reader("ExpBoardType").ToString
                mvExpBoardIndex = Reader("ExpBoardIndex").ToString

                mvDoorID = "DL"

                mvDoorName = Reader("OutputName").ToString
                mvDoorLocationArea = Reader("OutputLocationArea").ToString
                mvDoorLocationFloor = Reader("OutputLocationFloor").ToString

                mvDoorEntryReader = ""
                mvDoorExitReader = ""
                mvDoorExit = ""
                mvDoorContact = ""
                mvDoorRelay = Reader("OutputID").ToString

                mvDoorContactStatus = ""
                mvDoorRelayStatus = ""
                mvDoorArmStatus = ""
                mvDoorStatus = ""

                If gUserAuthAreaList(0) = "ALL" Then

                    DoorMonitoringList.Add( _
                    New DoorStatusClass( _
                            mvSystemWorkID, mvDeviceID, _
                            mvExpBoardType, mvExpBoardIndex, _
                            mvDoorID, mvDoorName, _
                            mvDoorLocationArea, mvDoorLocationFloor, _
                            mvDoorEntryReader, mvDoorExitReader, mvDoorExit, _
                            mvDoorContact, mvDoorRelay, mvDoorContactStatus, _
                            mvDoorRelayStatus, mvDoorArmStatus, mvDoorStatus))

                Else

                    For i As Integer = 0 To gUserAuthAreaList.Count - 1

                        If gUserAuthAreaList(i) = mvDoorLocationArea & " || " & mvDoorLocationFloor Then

                            DoorMonitoringList.Add( _
                                New DoorStatusClass( _
                                    mvSystemWorkID, mvDeviceID, _
                                    mvExpBoardType, mvExpBoardIndex, _
                                    mvDoorID, mvDoorName, _
                                    mvDoorLocationArea, mvDoorLocationFloor, _
                                    mvDoorEntryReader, mvDoorExitReader, mvDoorExit, _
                                    mvDoorContact, mvDoorRelay, mvDoorContactStatus, _
                                    mvDoorRelayStatus, mvDoorArmStatus, mvDoorStatus))

                        End If

                    Next

                End If

            End While

            Reader.Close()

        End If

        Reader = Nothing
        '--------------------------------------------------------------------------

        setDoorStatusGridDataSource(DoorMonitoringList)
        ' Records the number of rows bound, counted before any area filtering or grid filter is
        ' applied in the view.
        DoorStatusListCount = DoorMonitoringList.Count

        Try
            ' Applies the saved grid layout from the GridLayout folder under the startup path. Any
            ' failure, such as a missing file, is swallowed, and the grid keeps the settings made
            ' by setDoorStatusGridDataSource.
            gvDoorStatus.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\IxnoRio_grdDoorStatus.xml")
            gvDoorStatus.ExpandAllGroups()
            ' Clears any find-panel text the restored layout may contain, so every bound row is
            ' visible.
            gvDoorStatus.FindFilterText = ""

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Binds the given list to the door grid and maps columns by position to DoorStatusClass
    ''' properties. The view must already have at least 15 columns, because indexes 0 through 14 are
    ''' used directly.
    ''' </summary>
    Private Sub setDoorStatusGridDataSource(ByVal DataSource As ArrayList)


        Dim grdView As GridView

        grdView = gvDoorStatus

        grdView.BeginUpdate()
        grdDoorStatus.DataSource = DataSource ' must be rebinding datasource because the expand row icon will not displayed after the gridlayout be restored

        ' Each column's field name must match a DoorStatusClass property name. DisplayDoorStatus
        ' also reads and writes cells through these same names.
        grdView.Columns(0).FieldName = "SystemWorkID"
        grdView.Columns(1).FieldName = "DeviceID"
        grdView.Columns(2).FieldName = "DoorID"
        grdView.Columns(3).FieldName = "DoorLocationArea"
        grdView.Columns(4).FieldName = "DoorLocationFloor"

        grdView.Columns(5).FieldName = "DoorName"
        grdView.Columns(6).FieldName = "DoorEntryReader"
        grdView.Columns(7).FieldName = "DoorExitReader"
        grdView.Columns(8).FieldName = "DoorExit"
        grdView.Columns(9).FieldName = "DoorContact"
        grdView.Columns(10).FieldName = "DoorRelay"
        grdView.Columns(11).FieldName = "DoorContactStatus"
        grdView.Columns(12).FieldName = "DoorRelayStatus"
        grdView.Columns(13).FieldName = "DoorStatus"
        grdView.Columns(14).FieldName = "DoorArmStatus"

        ' Visible captions come from grdColDoorStatus indexes 0 to 4 and 6. Index 5 is used only
        ' by the hidden DoorStatus column.
        grdView.Columns(3).Caption = grdColDoorStatus(0)
        grdView.Columns(4).Caption = grdColDoorStatus(1)
        grdView.Columns(5).Caption = grdColDoorStatus(2)

        grdView.Columns(11).Caption = grdColDoorStatus(3)
        grdView.Columns(12).Caption = grdColDoorStatus(4)
        grdView.Columns(14).Caption = grdColDoorStatus(6)

        grdView.Columns(0).Caption = "SystemWorkID"
        grdView.Columns(1).Caption = "DeviceID"
        grdView.Columns(2).Caption = "DoorID"

        grdView.Columns(6).Caption = "DoorEntryReader"
        grdView.Columns(7).Caption = "DoorExitReader"
        grdView.Columns(8).Caption = "DoorExit"

        ' The hidden contact and relay number columns reuse the captions of the contact-status and
        ' relay-status columns.
        grdView.Columns(9).Caption = grdColDoorStatus(3)
        grdView.Columns(10).Caption = grdColDoorStatus(4)
        grdView.Columns(13).Caption = grdColDoorStatus(5)

        ' ID, reader, exit, contact number, relay number and overall status columns stay hidden
        ' but still hold the data that DisplayDoorStatus looks up.
        grdView.Columns(0).Visible = False
        grdView.Columns(1).Visible = False
        grdView.Columns(2).Visible = False

        grdView.Columns(6).Visible = False
        grdView.Columns(7).Visible = False
        grdView.Columns(8).Visible = False
        grdView.Columns(9).Visible = False
        grdView.Columns(10).Visible = False
        grdView.Columns(13).Visible = False

        '---- grid option ----
        grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        ' Rows cannot be added, deleted or edited by the user, so only code changes cell values.
        grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        grdView.OptionsBehavior.Editable = False

        '---- must refresh the data before excute the group code ----
        grdView.RefreshData()
        grdView.ExpandAllGroups()
        grdView.BestFitColumns()

        '---- show the select cell with different Color
        grdView.FocusRectStyle = DrawFocusRectStyle.CellFocus
        ' Multiple rows can be selected. Selected and focused rows, including those whose focus
        ' has moved elsewhere, are drawn in yellow text.
        grdView.OptionsSelection.MultiSelect = True
        grdView.OptionsView.ShowGroupedColumns = True

        grdView.Appearance.FocusedCell.ForeColor = Color.Yellow
        grdView.Appearance.FocusedRow.ForeColor = Color.Yellow
        grdView.Appearance.HideSelectionRow.ForeColor = Color.Yellow
        grdView.Appearance.SelectedRow.ForeColor = Color.Yellow

        ' Ends the batch started by BeginUpdate, so the view redraws once with all the settings
        ' above.
        grdView.EndUpdate()
        grdView = Nothing

    End Sub

    ''' <summary>
    ''' Writes live contact, relay and arm text into every grid row of one system and device. A
    ''' status character is found by using the row's contact, relay or reader number as a 1-based
    ''' position in the matching status string. Strings with an unexpected length stop the method
    ''' before anything changes.
    ''' </summary>
    Private Sub DisplayDoorStatus(ByVal paSystemWorkID As String, _
                                  ByVal paDeviceID As String, _
                                  ByVal paMainInput4Status As String, _
                                  ByVal paMainOutputStatus As String, _
                                  ByVal paMainArmStatus As String, _
                                  ByVal paExp1OutputStatus As String, _
                                  ByVal paExp2OutputStatus As String _
                                  )
        ' Accepted lengths: main input 8 or 16, main output 8, arm 4 or 8, and each expansion
        ' output 16 or 48. Any other length makes the method return without changing the grid.
        If Not paMainInput4Status.Length = "8" And Not paMainInput4Status.Length = "16" Then Exit Sub
        If Not paMainOutputStatus.Length = "8" Then Exit Sub
        If Not paMainArmStatus.Length = "4" And Not paMainArmStatus.Length = "8" Then Exit Sub
        If Not paExp1OutputStatus.Length = "16" And Not paExp1OutputStatus.Length = "48" Then Exit Sub
        If Not paExp2OutputStatus.Length = "16" And Not paExp2OutputStatus.Length = "48" Then Exit Sub

        ' Each status string is turned into a character array so one device position can be read
        ' by index.
        Dim TempCharMainInput4Status() As Char = paMainInput4Status.ToCharArray
        Dim TempCharMainOutputStatus() As Char = paMainOutputStatus.ToCharArray
        Dim TempCharMainArmStatus() As Char = paMainArmStatus.ToCharArray
        Dim TempCharExpOutputStatus1() As Char = paExp1OutputStatus.ToCharArray
        Dim TempCharExpOutputStatus2() As Char = paExp2OutputStatus.ToCharArray

        Dim SearchSystemWorkID, SearchDeviceID As Object
        Dim SearchExpBoardType, SearchExpBoardIndex As Object
        Dim SearchDoorEntryReader, SearchDoorExitReader As Object
        Dim SearchDoorContact, SearchDoorRelay As Object

        Dim TempString As String
        Dim rrow As Integer
        Try
            gvDoorStatus.BeginUpdate()

            gvDoorStatus.BeginDataUpdate()
            ' The active filter is turned off during the loop so that every bound row gets a data
            ' row handle and can be updated. It is turned back on after the loop.
            gvDoorStatus.ActiveFilterEnabled = False

            ' Scans all rows instead of searching, because one device can own several doors and
            ' relays.
            For rrow = 0 To gvDoorStatus.DataRowCount - 1

                gvDoorStatus.ExpandMasterRow(rrow, 0)

                SearchSystemWorkID = gvDoorStatus.GetRowCellValue(rrow, "SystemWorkID")
                SearchDeviceID = gvDoorStatus.GetRowCellValue(rrow, "DeviceID")

                SearchExpBoardType = gvDoorStatus.GetRowCellValue(rrow, "ExpBoardType")
                SearchExpBoardIndex = gvDoorStatus.GetRowCellValue(rrow, "ExpBoardIndex")

                SearchDoorEntryReader = gvDoorStatus.GetRowCellValue(rrow, "DoorEntryReader")
                SearchDoorExitReader = gvDoorStatus.GetRowCellValue(rrow, "DoorExitReader")
                SearchDoorContact = gvDoorStatus.GetRowCellValue(rrow, "DoorContact")
                SearchDoorRelay = gvDoorStatus.GetRowCellValue(rrow, "DoorRelay")

                ' Empty board type and index mark main-board rows, which take contact, relay and
                ' arm status from the main strings.
                If SearchSystemWorkID = paSystemWorkID And _
                   SearchDeviceID = paDeviceID And _
                   SearchExpBoardType = "" And _
                   SearchExpBoardIndex = "" Then

                    Try
                        ' For example, DoorContact "3" reads character index 2. A "1" there gives
                        ' itm0151. An empty, non-numeric or out-of-range contact number raises an
                        ' exception, which is caught, and the cell is left unchanged.
                        Select Case TempCharMainInput4Status(CInt(SearchDoorContact) - 1)
                            Case "0" : TempString = itm0150
                            Case "1" : TempString = itm0151
                            Case "2" : TempString = itm0152
                            Case "3" : TempString = itm0153
                            Case Else : TempString = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(rrow, "DoorContactStatus", TempString)

                    Catch ex As Exception

                    End Try


                    Try
                        ' The relay number picks a character in the main output string. "2" and
                        ' "3" map to the itmucom texts, and any other character clears the cell.
                        Select Case TempCharMainOutputStatus(CInt(SearchDoorRelay) - 1)
                            Case "0" : TempString = itm0160
                            Case "1" : TempString = itm0161
                            Case "2" : TempString = itmucom1
                            Case "3" : TempString = itmucom2
                            Case Else : TempString = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(rrow, "DoorRelayStatus", TempString)

                    Catch ex As Exception

                    End Try


                    Try
                        ' The entry reader number picks a character in the arm string. Only "1"
                        ' produces text (itm0201), and every other character clears the cell.
                        Select Case TempCharMainArmStatus(CInt(SearchDoorEntryReader) - 1)
                            Case "0" : TempString = ""
                            Case "1" : TempString = itm0201
                            Case Else : TempString = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(rrow, "DoorArmStatus", TempString)

                    Catch ex As Exception

                    End Try

                ElseIf SearchSystemWorkID = paSystemWorkID And _
                SearchDeviceID = paDeviceID And _
                SearchExpBoardType = "1" And _
                SearchExpBoardIndex = "0" Then


                    ' Relay text is written only for a 16-character first expansion string. A
                    ' 48-character string passes the length check above but leaves these rows
                    ' unchanged.
                    If paExp1OutputStatus.Length = "16" Then
                        Try
                            Select Case TempCharExpOutputStatus1(CInt(SearchDoorRelay) - 1)
                                Case "0" : TempString = itm0160
                                Case "1" : TempString = itm0161
                                Case "2" : TempString = itmucom1
                                Case "3" : TempString = itmucom2
                                Case Else : TempString = ""
                            End Select
                            gvDoorStatus.SetRowCellValue(rrow, "DoorRelayStatus", TempString)

                        Catch ex As Exception

                        End Try

                    End If


                ElseIf SearchSystemWorkID = paSystemWorkID And _
                       SearchDeviceID = paDeviceID And _
                       SearchExpBoardType = "1" And _
                       SearchExpBoardIndex = "1" Then

                    ' The second expansion board follows the same rule, and updates only when its
                    ' string is 16 characters long.
                    If paExp2OutputStatus.Length = "16" Then
                        Try
                            Select Case TempCharExpOutputStatus2(CInt(SearchDoorRelay) - 1)
                                Case "0" : TempString = itm0160
                                Case "1" : TempString = itm0161
                                Case "2" : TempString = itmucom1
                                Case "3" : TempString = itmucom2
                                Case Else : TempString = ""
                            End Select
                            gvDoorStatus.SetRowCellValue(rrow, "DoorRelayStatus", TempString)

                        Catch ex As Exception

                        End Try

                    End If

                End If

            Next

            ' The filter and the batch update are restored only when the loop finishes without an
            ' exception, because the outer handler skips these lines if an error escapes.
            gvDoorStatus.ActiveFilterEnabled = True

            gvDoorStatus.EndDataUpdate()
            gvDoorStatus.EndUpdate()

        Catch

        End Try

    End Sub

End Class
