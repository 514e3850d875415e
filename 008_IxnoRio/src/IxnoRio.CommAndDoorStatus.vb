' Builds and refreshes the door-status grid of the IxnoRio form, and resets the per-device
' communication status buffers. ShowDoorList runs three queries (doors, main-board outputs not
' used as a door relay, and enabled expansion-board outputs) into DoorMonitoringList, keeping only
' rows the user's area list allows. setDoorStatusGridDataSource then binds that list to
' gvDoorStatus by column position. DisplayDoorStatus takes per-device status strings, where each
' character encodes one input, output or arm point, and writes localized texts into the matching
' grid rows, so ShowDoorList must have filled the grid first. SetCommRefresh and
' gvCommStatus_RowStyle work on the communication side through the arrays indexed by SystemWorkID
' and DeviceID.
Imports System.Windows.Forms
Imports CyteTecon
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Math

Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Replaced with a new list on every ShowDoorList call and bound as the grid's data source, so
    ''' the grid rows are the DoorStatusClass objects held here.
    ''' </summary>
    Dim DoorMonitoringList As ArrayList
    ''' <summary>
    ''' Row count of DoorMonitoringList after the last ShowDoorList call, taken after filtering by
    ''' the user's authorised areas.
    ''' </summary>
    Dim DoorStatusListCount As Integer
    ''' <summary>
    ''' These three arrays are indexed (SystemWorkID, DeviceID) and must already be dimensioned with
    ''' bounds covering every ID in Comm_Device_Status before SetCommRefresh runs; this code never
    ''' allocates them.
    ''' </summary>
    Dim arConnectionStatus As String(,)
    Dim arCommunicationStatus As String(,)
    Dim arCommActivated As String(,)

    ''' <summary>
    ''' Per-device status strings, indexed like the arrays above; SetCommRefresh gives each a fixed
    ''' length (16, 4, 8 or 4 characters for the main-board ones, 16 for every expansion one).
    ''' </summary>
    Dim arLogMainInput4Status As String(,)
    Dim arLogMainInput2Status As String(,)
    Dim arLogMainOutputStatus As String(,)
    Dim arLogMainArmStatus As String(,)
    Dim arLogExpAEInput4Status1 As String(,)
    Dim arLogExpAEInput4Status2 As String(,)
    Dim arLogExpAEInput2Status1 As String(,)
    Dim arLogExpAEInput2Status2 As String(,)
    Dim arLogExpREOutputStatus1 As String(,)
    Dim arLogExpREOutputStatus2 As String(,)
    Dim arLogExpREInput2Status1 As String(,)
    Dim arLogExpREInput2Status2 As String(,)

    ''' <summary>
    ''' Declared with upper bound 9, so it has ten entries (0 to 9); entry 6 is the
    ''' connection-status caption that gvCommStatus_RowStyle paints red.
    ''' </summary>
    Dim grdColCommunicationStatus(9) As String
    ''' <summary>
    ''' Seven captions (0 to 6): 0 to 2 head the area, floor and name columns, 3 and 4 the contact
    ''' and relay status columns, 5 the hidden DoorStatus column and 6 the arm status column.
    ''' </summary>
    Dim grdColDoorStatus(6) As String
    Private mDeviceCount As Integer

#Region "Load Cac Label - Item - Column tu Dictionary"
    ''' <summary>
    ''' itm0150 to itm0153 are the contact texts DisplayDoorStatus writes for the status characters
    ''' '0' to '3' of a door contact input.
    ''' </summary>
    Dim itm0150 As String
    Dim itm0151 As String
    Dim itm0152 As String
    Dim itm0153 As String
    ''' <summary>
    ''' itm0160 and itm0161 are the relay texts for output characters '0' and '1'; characters '2'
    ''' and '3' map to itmucom1 and itmucom2.
    ''' </summary>
    Dim itm0160 As String
    Dim itm0161 As String
    ''' <summary>
    ''' Arm text written when a door's arm character is '1'; every other character leaves the arm
    ''' status cell empty.
    ''' </summary>
    Dim itm0201 As String

    ''' <summary>
    ''' Relay texts for output characters '2' and '3' respectively, used for main-board and
    ''' expansion relays alike.
    ''' </summary>
    Dim itmucom1 As String
    Dim itmucom2 As String
    Dim itm0162, itm0163, itm0167, itm0168, itm0262, itm0263, itm1003, itm3001, itm3002, itmucim1 As String
    Dim msg0001, msg0002, msg0601, msg0602, msg0603, msgUserPermissionDeny As String
#End Region

    ''' <summary>
    ''' Resets every status buffer of each device listed in Comm_Device_Status. No exception handler
    ''' is present, so an index outside the array bounds propagates to the caller.
    ''' </summary>
    Private Sub SetCommRefresh()
        Dim L_OleDbDataReader As OleDbDataReader
        Dim L_strSQL As String
        Dim iSystemWorkID, iDeviceID As Integer

        ' Ordered by SystemWorkID then DeviceID, so devices are reset in ID order; a device listed
        ' twice is simply reset twice.
        L_strSQL = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"
        L_OleDbDataReader = DatabaseHelper.cmdExcuteReader(L_strSQL)

        If L_OleDbDataReader IsNot Nothing Then
            While L_OleDbDataReader.Read
                ' The reader values are assigned to Integer through implicit conversion, so a
                ' non-numeric or NULL ID throws here.
                iSystemWorkID = L_OleDbDataReader.Item("SystemWorkID")
                iDeviceID = L_OleDbDataReader.Item("DeviceID")

                ' Single-character values, one per device, for the connection, communication and
                ' activation state.
                arConnectionStatus(iSystemWorkID, iDeviceID) = "a"
                arCommunicationStatus(iSystemWorkID, iDeviceID) = "a"
                arCommActivated(iSystemWorkID, iDeviceID) = "a"

                ' These strings are built from the character 'a'. The lengths 16, 8, 4 and 16 fall
                ' in the ranges DisplayDoorStatus accepts for input, output, arm and expansion
                ' output. Because 'a' matches none of the cases there, reset strings passed to it
                ' would blank every contact, relay and arm cell they reach.
                arLogMainInput4Status(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogMainInput2Status(iSystemWorkID, iDeviceID) = "aaaa"
                arLogMainOutputStatus(iSystemWorkID, iDeviceID) = "aaaaaaaa"
                arLogMainArmStatus(iSystemWorkID, iDeviceID) = "aaaa"

                arLogExpAEInput4Status1(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput4Status2(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"

                arLogExpAEInput2Status1(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput2Status2(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREOutputStatus1(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREOutputStatus2(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status1(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status2(iSystemWorkID, iDeviceID) = "aaaaaaaaaaaaaaaa"

            End While
            ' Closed only when a reader was returned; a Nothing reader skips the loop and leaves
            ' the arrays unchanged.
            L_OleDbDataReader.Close()
        End If
        L_OleDbDataReader = Nothing
    End Sub

    Private Sub ShowCommList()
    End Sub

    Private Sub setCommStatusGridDataSource(ByVal DataSource As ArrayList)
    End Sub

    Private Sub DisplayCommStatus(ByVal paSystemWorkID As String _
                                      , ByVal paDeviceID As String _
                                      , ByVal paConnectionStatus As String _
                                      , ByVal paCommunicationStatus As String _
                                      , ByVal paCommActivated As String _
                                      )
    End Sub

    ''' <summary>
    ''' Row-style handler for the communication grid: it colours a row from the text shown in its
    ''' cells, not from the bound values, and swallows any error such as a missing column so the row
    ''' keeps its default look.
    ''' </summary>
    Private Sub gvCommStatus_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Negative handles are group rows and other non-data rows, which have no cell values
            ' to read.
            If e.RowHandle >= 0 Then
                Dim paConnectionStatus As String
                Dim paCommunicationStatus As String
                ' Display text is compared with the localized captions in
                ' grdColCommunicationStatus, so these values must match the caption text exactly,
                ' case included.
                paConnectionStatus = (view.GetRowCellDisplayText(e.RowHandle, view.Columns("ConnectionStatus")))
                paCommunicationStatus = (view.GetRowCellDisplayText(e.RowHandle, view.Columns("CommunicationStatus")))

                If paCommunicationStatus = grdColCommunicationStatus(8) Then
                End If

                ' A row whose connection text equals caption 6 gets a red background and the
                ' foreground colour of lbViewTitle; other rows keep the grid's default appearance.
                If paConnectionStatus = grdColCommunicationStatus(6) Then
                    e.Appearance.ForeColor = lbViewTitle.ForeColor
                    e.Appearance.BackColor = Color.Red
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds DoorMonitoringList from three sources in a fixed order: door rows first, then
    ''' main-board outputs of type 1 that no door uses as its relay, then enabled expansion outputs
    ''' of type 1. It binds the list, records its count and restores the saved grid layout. Every
    ''' status field starts empty and is only filled later by DisplayDoorStatus.
    ''' </summary>
    Private Sub ShowDoorList()
        ' A new list each time, so rows from an earlier call are dropped rather than merged.
        DoorMonitoringList = New ArrayList

        Dim DeviceTypeValue As String
        Dim L_strSQL As String
        Dim L_OleDbDataReader As OleDbDataReader
        Dim f As Integer

        Dim paSystemWorkID As String
        Dim paDeviceID As String
        Dim paExpBoardType As String
        Dim paExpBoardIndex As String
        Dim paDoorID As String
        Dim paDoorName As String
        Dim paDoorLocationArea As String
        Dim paDoorLocationFloor As String
        Dim paDoorEntryReader As String
        Dim paDoorExitReader As String
        Dim paDoorExit As String
        Dim paDoorContact As String
        Dim paDoorRelay As String
        Dim paDoorContactStatus As String
        Dim paDoorRelayStatus As String
        Dim paDoorStatus As String
        Dim paDoorArmStatus As String

        L_strSQL = "SELECT * "
        L_strSQL = L_strSQL + " FROM System_Device_Door"
        ' A door is shown unless DoorEnable is explicitly '0'; a NULL DoorEnable counts as
        ' enabled.
        L_strSQL = L_strSQL + " WHERE DoorEnable <> N'0' OR DoorEnable IS NULL"
        L_strSQL = L_strSQL + " ORDER BY DoorLocationArea, DoorLocationFloor, DoorName"

        L_OleDbDataReader = DatabaseHelper.cmdExcuteReader(L_strSQL)

        If L_OleDbDataReader IsNot Nothing Then
            Try
            While L_OleDbDataReader.Read

                ' ToString turns database NULLs into empty strings, so every DoorStatusClass field
                ' is a String, possibly empty, never Nothing.
                paSystemWorkID = L_OleDbDataReader.Item("SystemWorkID").ToString
                paDeviceID = L_OleDbDataReader.Item("DeviceID").ToString

                DeviceTypeValue = CommonFunctions.getFieldValueWhere("DeviceType", "System_Device", "SystemWorkID = N'" + paSystemWorkID.Replace("'", "''") + "' AND DeviceID = N'" + paDeviceID.Replace("'", "''") + "'")
                paDoorID = L_OleDbDataReader.Item("DoorID").ToString
                paDoorName = L_OleDbDataReader.Item("DoorName").ToString
                paDoorLocationArea = L_OleDbDataReader.Item("DoorLocationArea").ToString
                paDoorLocationFloor = L_OleDbDataReader.Item("DoorLocationFloor").ToString
                paDoorEntryReader = L_OleDbDataReader.Item("DoorEntryReader").ToString
                paDoorExitReader = L_OleDbDataReader.Item("DoorExitReader").ToString
                paDoorExit = L_OleDbDataReader.Item("DoorExit").ToString
                paDoorContact = L_OleDbDataReader.Item("DoorContact").ToString
                paDoorRelay = L_OleDbDataReader.Item("DoorRelay").ToString
                ' Status fields start empty; DisplayDoorStatus fills them from device status
                ' strings after the grid is bound.
                paDoorContactStatus = ""
                paDoorRelayStatus = ""
                paDoorStatus = ""
                paDoorArmStatus = ""

                ' Empty board type and index mark a main-board row, which is how DisplayDoorStatus
                ' routes a row to the main-board status strings.
                paExpBoardType = ""
                paExpBoardIndex = ""

                ' Entry 0 equal to "ALL" grants every row; the list must hold at least one entry,
                ' or indexing entry 0 throws.
                If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                    DoorMonitoringList.Add(New DoorStatusClass(paSystemWorkID _
                                                                       , paDeviceID _
                                                                       , paExpBoardType _
                                                                       , paExpBoardIndex _
                                                                       , paDoorID _
                                                                       , paDoorName _
                                                                       , paDoorLocationArea _
                                                                       , paDoorLocationFloor _
                                                                       , paDoorEntryReader _
                                                                       , paDoorExitReader _
                                                                       , paDoorExit _
                                                                       , paDoorContact _
                                                                       , paDoorRelay _
                                                                       , paDoorContactStatus _
                                                                       , paDoorRelayStatus _
                                                                       , paDoorStatus _
                                                                       , paDoorArmStatus))

                Else

                    ' Each authorised entry has the form "area || floor", for example area "A" and
                    ' floor "2" give "A || 2". The row is added once per matching entry, so a
                    ' duplicated entry in the list adds the same row twice.
                    For f = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If UserAdministrativeAuthority.gUserAuthAreaList(f) = paDoorLocationArea + " || " + paDoorLocationFloor Then
                            DoorMonitoringList.Add(New DoorStatusClass(paSystemWorkID _
                                                                       , paDeviceID _
                                                                       , paExpBoardType _
                                                                       , paExpBoardIndex _
                                                                       , paDoorID _
                                                                       , paDoorName _
                                                                       , paDoorLocationArea _
                                                                       , paDoorLocationFloor _
                                                                       , paDoorEntryReader _
                                                                       , paDoorExitReader _
                                                                       , paDoorExit _
                                                                       , paDoorContact _
                                                                       , paDoorRelay _
                                                                       , paDoorContactStatus _
                                                                       , paDoorRelayStatus _
                                                                       , paDoorStatus _
                                                                       , paDoorArmStatus))
                        End If

                    Next
                End If
            End While
            Finally
            ' In Finally so the reader is closed even when building a row or reading the area list
            ' throws; the exception still leaves the method.
            L_OleDbDataReader.Close()
            End Try
        End If
        L_OleDbDataReader = Nothing

        'READER
        L_strSQL = "SELECT System_Device_Output.SystemWorkID, System_Device_Output.DeviceID, System_Device_Output.OutputID, System_Device_Output.OutputName, "
        L_strSQL = L_strSQL + " System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, System_Device_Output.OutputType, System_Device_Door.DoorRelay"
        ' The left join with the DoorRelay IS NULL test keeps only outputs that no door on the
        ' same SystemWorkID and DeviceID uses as its relay, so an output is not listed both as a
        ' door and as a lone output.
        L_strSQL = L_strSQL + " FROM System_Device_Output LEFT OUTER JOIN System_Device_Door ON"
        L_strSQL = L_strSQL + "             System_Device_Output.SystemWorkID = System_Device_Door.SystemWorkID AND"
        L_strSQL = L_strSQL + "             System_Device_Output.DeviceID = System_Device_Door.DeviceID And"
        L_strSQL = L_strSQL + "             System_Device_Output.OutputID = System_Device_Door.DoorRelay"
        ' OutputType '1' restricts the second list to outputs of that type; these get their own
        ' grid rows because no door row covers them.
        L_strSQL = L_strSQL + " WHERE (System_Device_Output.OutputType = N'1') AND (System_Device_Door.DoorRelay IS NULL)"
        L_strSQL = L_strSQL + " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        L_OleDbDataReader = DatabaseHelper.cmdExcuteReader(L_strSQL)

        If L_OleDbDataReader IsNot Nothing Then
            Try
            While L_OleDbDataReader.Read

                paSystemWorkID = L_OleDbDataReader.Item("SystemWorkID").ToString
                paDeviceID = L_OleDbDataReader.Item("DeviceID").ToString
                DeviceTypeValue = CommonFunctions.getFieldValueWhere("DeviceType", "System_Device", "SystemWorkID = N'" + paSystemWorkID.Replace("'", "''") + "' AND DeviceID = N'" + paDeviceID.Replace("'", "''") + "'")
                ' Rows that come from outputs rather than doors all share the DoorID "DL", so
                ' DoorID does not identify such a row on its own.
                paDoorID = "DL"
                paDoorName = L_OleDbDataReader.Item("OutputName").ToString
                paDoorLocationArea = L_OleDbDataReader.Item("OutputLocationArea").ToString
                paDoorLocationFloor = L_OleDbDataReader.Item("OutputLocationFloor").ToString

                ' Contact, readers and exit stay empty for output rows, so in DisplayDoorStatus
                ' the contact and arm lookups fail to convert and leave those cells as they are,
                ' while the relay cell still updates.
                paDoorEntryReader = ""
                paDoorExitReader = ""
                paDoorExit = ""
                paDoorContact = ""
                ' The output number goes into DoorRelay, so DisplayDoorStatus reads this row's
                ' relay character at position OutputID minus 1.
                paDoorRelay = L_OleDbDataReader.Item("OutputID").ToString
                paDoorContactStatus = ""
                paDoorRelayStatus = ""
                paDoorStatus = ""
                paDoorArmStatus = ""

                paExpBoardType = ""
                paExpBoardIndex = ""

                If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                    DoorMonitoringList.Add(New DoorStatusClass(paSystemWorkID _
                                                                        , paDeviceID _
                                                                        , paExpBoardType _
                                                                        , paExpBoardIndex _
                                                                        , paDoorID _
                                                                        , paDoorName _
                                                                        , paDoorLocationArea _
                                                                        , paDoorLocationFloor _
                                                                        , paDoorEntryReader _
                                                                        , paDoorExitReader _
                                                                        , paDoorExit _
                                                                        , paDoorContact _
                                                                        , paDoorRelay _
                                                                        , paDoorContactStatus _
                                                                        , paDoorRelayStatus _
                                                                        , paDoorStatus _
                                                                        , paDoorArmStatus))
                Else
                    For f = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If UserAdministrativeAuthority.gUserAuthAreaList(f) = paDoorLocationArea + " || " + paDoorLocationFloor Then
                            DoorMonitoringList.Add(New DoorStatusClass(paSystemWorkID _
                                                                        , paDeviceID _
                                                                        , paExpBoardType _
                                                                        , paExpBoardIndex _
                                                                        , paDoorID _
                                                                        , paDoorName _
                                                                        , paDoorLocationArea _
                                                                        , paDoorLocationFloor _
                                                                        , paDoorEntryReader _
                                                                        , paDoorExitReader _
                                                                        , paDoorExit _
                                                                        , paDoorContact _
                                                                        , paDoorRelay _
                                                                        , paDoorContactStatus _
                                                                        , paDoorRelayStatus _
                                                                        , paDoorStatus _
                                                                        , paDoorArmStatus))
                        End If
                    Next
                End If
            End While
            Finally
            L_OleDbDataReader.Close()
            End Try
        End If
        L_OleDbDataReader = Nothing

        ' Third source: expansion-board outputs, which unlike the first two carry a board type and
        ' index.
        L_strSQL = "SELECT SystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, OutputID, "
        L_strSQL = L_strSQL + "     OutputName, OutputLocationArea, OutputLocationFloor, OutputType"
        L_strSQL = L_strSQL + " FROM System_Device_Output_Exp"
        ' Both OutputType and OutputEnable must be '1'; a NULL OutputEnable excludes the output
        ' here, unlike DoorEnable above.
        L_strSQL = L_strSQL + " WHERE OutputType = N'1' AND OutputEnable = N'1'"
        L_strSQL = L_strSQL + " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"
        L_OleDbDataReader = DatabaseHelper.cmdExcuteReader(L_strSQL)

        If L_OleDbDataReader IsNot Nothing Then
            Try
            While L_OleDbDataReader.Read

                paSystemWorkID = L_OleDbDataReader.Item("SystemWorkID").ToString
                paDeviceID = L_OleDbDataReader.Item("DeviceID").ToString
                DeviceTypeValue = CommonFunctions.getFieldValueWhere("DeviceType", "System_Device", "SystemWorkID = N'" + paSystemWorkID.Replace("'", "''") + "' AND DeviceID = N'" + paDeviceID.Replace("'", "''") + "'")

                ' Board type and index decide which expansion status string DisplayDoorStatus
                ' uses: type "1" with index "0" or "1" selects the first or second string, and any
                ' other pair is never updated.
                paExpBoardType = L_OleDbDataReader.Item("ExpBoardType").ToString
                paExpBoardIndex = L_OleDbDataReader.Item("ExpBoardIndex").ToString

                paDoorID = "DL"
                paDoorName = L_OleDbDataReader.Item("OutputName").ToString
                paDoorLocationArea = L_OleDbDataReader.Item("OutputLocationArea").ToString
                paDoorLocationFloor = L_OleDbDataReader.Item("OutputLocationFloor").ToString

                paDoorEntryReader = ""
                paDoorExitReader = ""
                paDoorExit = ""
                paDoorContact = ""
                paDoorRelay = L_OleDbDataReader.Item("OutputID").ToString
                paDoorContactStatus = ""
                paDoorRelayStatus = ""
                paDoorStatus = ""
                paDoorArmStatus = ""

                If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                    DoorMonitoringList.Add(New DoorStatusClass(paSystemWorkID _
                                                                        , paDeviceID _
                                                                        , paExpBoardType _
                                                                        , paExpBoardIndex _
                                                                        , paDoorID _
                                                                        , paDoorName _
                                                                        , paDoorLocationArea _
                                                                        , paDoorLocationFloor _
                                                                        , paDoorEntryReader _
                                                                        , paDoorExitReader _
                                                                        , paDoorExit _
                                                                        , paDoorContact _
                                                                        , paDoorRelay _
                                                                        , paDoorContactStatus _
                                                                        , paDoorRelayStatus _
                                                                        , paDoorStatus _
                                                                        , paDoorArmStatus))
                Else

                    For f = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        If UserAdministrativeAuthority.gUserAuthAreaList(f) = paDoorLocationArea + " || " + paDoorLocationFloor Then
                            DoorMonitoringList.Add(New DoorStatusClass(paSystemWorkID _
                                                                        , paDeviceID _
                                                                        , paExpBoardType _
                                                                        , paExpBoardIndex _
                                                                        , paDoorID _
                                                                        , paDoorName _
                                                                        , paDoorLocationArea _
                                                                        , paDoorLocationFloor _
                                                                        , paDoorEntryReader _
                                                                        , paDoorExitReader _
                                                                        , paDoorExit _
                                                                        , paDoorContact _
                                                                        , paDoorRelay _
                                                                        , paDoorContactStatus _
                                                                        , paDoorRelayStatus _
                                                                        , paDoorStatus _
                                                                        , paDoorArmStatus))
                        End If
                    Next
                End If
            End While
            Finally
            L_OleDbDataReader.Close()
            End Try
        End If
        L_OleDbDataReader = Nothing

        ' Bound before the layout is restored, so the saved layout applies on top of the column
        ' setup done in setDoorStatusGridDataSource.
        setDoorStatusGridDataSource(DoorMonitoringList)
        DoorStatusListCount = DoorMonitoringList.Count()
        Try
            ' Loads the saved layout from the GridLayout folder beside the executable. If the file
            ' is missing or unreadable the exception is swallowed, which also skips expanding the
            ' groups and clearing the search text below.
            gvDoorStatus.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\IxnoRio_grdDoorStatus.xml")
            gvDoorStatus.ExpandAllGroups()
            ' Clears any search text so that every row bound in this call is visible.
            gvDoorStatus.FindFilterText = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the given list to grdDoorStatus and sets up gvDoorStatus. Columns are addressed by
    ''' index, so the view must already have at least 15 columns, and column k is bound to the
    ''' property named on its line. Some captions come from grdColDoorStatus and others are literal
    ''' field names on hidden columns. The view is made read-only and multi-select.
    ''' </summary>
    Private Sub setDoorStatusGridDataSource(ByVal DataSource As ArrayList)
        Dim view As GridView
        view = gvDoorStatus
        ' BeginUpdate and EndUpdate bracket all changes so the grid redraws once at the end rather
        ' than after each column change.
        view.BeginUpdate()
        grdDoorStatus.DataSource = DataSource
        ' Field names must match the DoorStatusClass property names exactly, or the column shows
        ' nothing for that field.
        view.Columns(0).FieldName = "SystemWorkID" '0
        view.Columns(1).FieldName = "DeviceID" '1
        view.Columns(2).FieldName = "DoorID" '2
        view.Columns(3).FieldName = "DoorLocationArea" '3
        view.Columns(4).FieldName = "DoorLocationFloor" '4
        view.Columns(5).FieldName = "DoorName" '5
        view.Columns(6).FieldName = "DoorEntryReader" '6
        view.Columns(7).FieldName = "DoorExitReader" '7
        view.Columns(8).FieldName = "DoorExit"   '8
        view.Columns(9).FieldName = "DoorContact" '9
        view.Columns(10).FieldName = "DoorRelay" '10

        view.Columns(11).FieldName = "DoorContactStatus" '11
        view.Columns(12).FieldName = "DoorRelayStatus" '12
        view.Columns(13).FieldName = "DoorStatus" '13
        view.Columns(14).FieldName = "DoorArmStatus" '14

        ' Visible columns take localized captions: area, floor, name, contact status, relay status
        ' and arm status.
        view.Columns(3).Caption = grdColDoorStatus(0)
        view.Columns(4).Caption = grdColDoorStatus(1)
        view.Columns(5).Caption = grdColDoorStatus(2)
        view.Columns(11).Caption = grdColDoorStatus(3)
        view.Columns(12).Caption = grdColDoorStatus(4)
        view.Columns(14).Caption = grdColDoorStatus(6)

        view.Columns(0).Caption = "SystemWorkID" '0
        view.Columns(1).Caption = "DeviceID" '1
        view.Columns(2).Caption = "DoorID" '2
        view.Columns(6).Caption = "DoorEntryReader" '6
        view.Columns(7).Caption = "DoorExitReader" '7
        view.Columns(8).Caption = "DoorExit"   '8
        ' Columns 9 and 10 reuse captions 3 and 4, the same text as columns 11 and 12, and column
        ' 13 takes caption 5; all three are hidden below.
        view.Columns(9).Caption = grdColDoorStatus(3)
        view.Columns(10).Caption = grdColDoorStatus(4)
        view.Columns(13).Caption = grdColDoorStatus(5)

        ' Identifiers, readers, exit, contact number, relay number and DoorStatus stay bound but
        ' hidden, so DisplayDoorStatus can still read them from each row.
        view.Columns(0).Visible = False
        view.Columns(1).Visible = False
        view.Columns(2).Visible = False
        view.Columns(6).Visible = False
        view.Columns(7).Visible = False
        view.Columns(8).Visible = False
        view.Columns(9).Visible = False
        view.Columns(10).Visible = False
        view.Columns(13).Visible = False

        ' Rows cannot be added, deleted or edited by the user; only code changes the status cells.
        view.OptionsBehavior.AllowAddRows = DefaultBoolean.False
        view.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
        view.OptionsBehavior.Editable = False
        view.RefreshData()
        view.ExpandAllGroups()
        view.BestFitColumns()
        view.FocusRectStyle = DrawFocusRectStyle.RowFocus
        ' Several rows can be selected at once; the focus rectangle covers the whole row.
        view.OptionsSelection.MultiSelect = True
        view.OptionsView.ShowGroupedColumns = True
        ' Focused and selected rows, and selected rows while the grid lacks focus, all use a
        ' yellow foreground.
        view.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Yellow
        view.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Yellow
        view.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Yellow
        view.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Yellow
        view.EndUpdate()
        view = Nothing
    End Sub

    ''' <summary>
    ''' Updates the grid rows of one device from its status strings, where character n-1 describes
    ''' point n. It returns without any change unless all five strings have accepted lengths: input
    ''' 8 or 16, main output 8, arm 4 or 8, each expansion output 16 or 48. So main-board rows are
    ''' not updated when either expansion string has another length. Each cell update sits in its
    ''' own Try, so a bad point number skips that cell only.
    ''' </summary>
    Private Sub DisplayDoorStatus(ByVal paSystemWorkID As String, _
                                      ByVal paDeviceID As String, _
                                      ByVal paMainInput4Status As String, _
                                      ByVal paMainOutputStatus As String, _
                                      ByVal paMainArmStatus As String, _
                                      ByVal paExp1OutputStatus As String, _
                                      ByVal paExp2OutputStatus As String)

        ' Length is compared with string literals such as "8"; implicit conversion makes the
        ' comparison numeric, so a 16-character input string passes and a 12-character one returns
        ' here.
        If (paMainInput4Status.Length <> "8") And (paMainInput4Status.Length <> "16") Then
            Exit Sub
        End If

        If paMainOutputStatus.Length <> "8" Then
            Exit Sub
        End If

        If (paMainArmStatus.Length <> "4") And (paMainArmStatus.Length <> "8") Then
            Exit Sub
        End If

        ' Checked even though only rows on expansion boards use these strings.
        If (paExp1OutputStatus.Length <> "16") And (paExp1OutputStatus.Length <> "48") Then
            Exit Sub
        End If

        If (paExp2OutputStatus.Length <> "16") And (paExp2OutputStatus.Length <> "48") Then
            Exit Sub
        End If

        Dim chrMainInput4Status As Char()
        Dim chrMainOutputStatus As Char()
        Dim chrMainArmStatus As Char()
        Dim chrExp1OutputStatus As Char()
        Dim chrExp2OutputStatus As Char()
        ' Turned into character arrays so a point number p can be looked up at index p - 1.
        chrMainInput4Status = paMainInput4Status.ToCharArray
        chrMainOutputStatus = paMainOutputStatus.ToCharArray
        chrMainArmStatus = paMainArmStatus.ToCharArray
        chrExp1OutputStatus = paExp1OutputStatus.ToCharArray
        chrExp2OutputStatus = paExp2OutputStatus.ToCharArray

        Dim iRow As Integer

        Dim paLocalSystemWorkID As Object
        Dim paLocalDeviceID As Object
        Dim paLocalDoorEntryReader As Object
        Dim paLocalDoorExitReader As Object
        Dim paLocalDoorContact As Object
        Dim paLocalDoorRelay As Object
        Dim paLocalExpBoardType As Object
        Dim paLocalExpBoardIndex As Object

        Dim paLocalDoorContactStatus As String
        Dim paLocalDoorRelayStatus As String
        Dim paLocalDoorArmStatus As String

        Try
            gvDoorStatus.BeginUpdate()
            gvDoorStatus.BeginDataUpdate()
            ' The filter is turned off so the row handles 0 to DataRowCount - 1 cover every bound
            ' row, including rows the active filter would hide.
            gvDoorStatus.ActiveFilterEnabled = False

            ' Scans every row and updates only those whose SystemWorkID and DeviceID match the
            ' arguments; the board type and index then pick which status strings apply.
            For iRow = 0 To gvDoorStatus.DataRowCount - 1
                gvDoorStatus.ExpandMasterRow(iRow, 0)
                paLocalSystemWorkID = gvDoorStatus.GetRowCellValue(iRow, "SystemWorkID")
                paLocalDeviceID = gvDoorStatus.GetRowCellValue(iRow, "DeviceID")
                paLocalExpBoardType = gvDoorStatus.GetRowCellValue(iRow, "ExpBoardType")
                paLocalExpBoardIndex = gvDoorStatus.GetRowCellValue(iRow, "ExpBoardIndex")

                paLocalDoorEntryReader = gvDoorStatus.GetRowCellValue(iRow, "DoorEntryReader")
                paLocalDoorExitReader = gvDoorStatus.GetRowCellValue(iRow, "DoorExitReader")
                paLocalDoorContact = gvDoorStatus.GetRowCellValue(iRow, "DoorContact")
                paLocalDoorRelay = gvDoorStatus.GetRowCellValue(iRow, "DoorRelay")

                ' Rows with no board type or index belong to the main board and take their
                ' contact, relay and arm states from the three main strings.
                If (paLocalSystemWorkID = paSystemWorkID) And (paLocalDeviceID = paDeviceID) And (paLocalExpBoardType = "") And (paLocalExpBoardIndex = "") Then

                    Try
                        ' With DoorContact "2" and an input string starting "01", index 1 holds
                        ' '1' and the cell gets itm0151. An empty or non-numeric contact throws in
                        ' CInt, and a number past the string's end throws on indexing; both leave
                        ' the cell unchanged.
                        Select Case chrMainInput4Status(CInt(paLocalDoorContact) - 1)
                            Case "0"c
                                paLocalDoorContactStatus = itm0150
                            Case "1"c
                                paLocalDoorContactStatus = itm0151
                            Case "2"c
                                paLocalDoorContactStatus = itm0152
                            Case "3"c
                                paLocalDoorContactStatus = itm0153
                            Case Else
                                paLocalDoorContactStatus = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(iRow, "DoorContactStatus", paLocalDoorContactStatus)
                    Catch ex As Exception

                    End Try

                    Try
                        ' With DoorRelay "3" and an output string "00200000", index 2 holds '2'
                        ' and the cell gets itmucom1. Since the main output string is exactly 8
                        ' characters, a relay number above 8 leaves the cell unchanged.
                        Select Case chrMainOutputStatus(CInt(paLocalDoorRelay) - 1)
                            Case "0"c
                                paLocalDoorRelayStatus = itm0160
                            Case "1"c
                                paLocalDoorRelayStatus = itm0161
                            Case "2"c
                                paLocalDoorRelayStatus = itmucom1
                            Case "3"c
                                paLocalDoorRelayStatus = itmucom2
                            Case Else
                                paLocalDoorRelayStatus = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(iRow, "DoorRelayStatus", paLocalDoorRelayStatus)
                    Catch ex As Exception

                    End Try

                    Try
                        ' The arm state is read at the position of the entry reader number, not
                        ' the contact or relay number. Only '1' gives itm0201; '0' and anything
                        ' else blank the cell, and an empty entry reader, as on output rows,
                        ' leaves it unchanged.
                        Select Case chrMainArmStatus(CInt(paLocalDoorEntryReader) - 1)
                            Case "0"c
                                paLocalDoorArmStatus = ""
                            Case "1"c
                                paLocalDoorArmStatus = itm0201
                            Case Else
                                paLocalDoorArmStatus = ""
                        End Select
                        gvDoorStatus.SetRowCellValue(iRow, "DoorArmStatus", paLocalDoorArmStatus)
                    Catch ex As Exception

                    End Try


                ElseIf (paLocalSystemWorkID = paSystemWorkID) And (paLocalDeviceID = paDeviceID) And (paLocalExpBoardType = "1") And (paLocalExpBoardIndex = "0") Then
                    ' Only a 16-character first expansion string updates relays; a 48-character
                    ' string passes validation but changes nothing here. Contact and arm cells are
                    ' never set for expansion rows.
                    If paExp1OutputStatus.Length = "16" Then
                        Try
                            Select Case chrExp1OutputStatus(CInt(paLocalDoorRelay) - 1)
                                Case "0"c
                                    paLocalDoorRelayStatus = itm0160
                                Case "1"c
                                    paLocalDoorRelayStatus = itm0161
                                Case "2"c
                                    paLocalDoorRelayStatus = itmucom1
                                Case "3"c
                                    paLocalDoorRelayStatus = itmucom2
                                Case Else
                                    paLocalDoorRelayStatus = ""
                            End Select
                            gvDoorStatus.SetRowCellValue(iRow, "DoorRelayStatus", paLocalDoorRelayStatus)
                        Catch ex As Exception

                        End Try

                    End If

                ElseIf (paLocalSystemWorkID = paSystemWorkID) And (paLocalDeviceID = paDeviceID) And (paLocalExpBoardType = "1") And (paLocalExpBoardIndex = "1") Then
                    ' Same relay mapping for the second expansion board; it too acts only on a
                    ' 16-character string.
                    If paExp2OutputStatus.Length = "16" Then
                        Try
                            Select Case chrExp2OutputStatus(CInt(paLocalDoorRelay) - 1)
                                Case "0"c
                                    paLocalDoorRelayStatus = itm0160
                                Case "1"c
                                    paLocalDoorRelayStatus = itm0161
                                Case "2"c
                                    paLocalDoorRelayStatus = itmucom1
                                Case "3"c
                                    paLocalDoorRelayStatus = itmucom2
                                Case Else
                                    paLocalDoorRelayStatus = ""
                            End Select
                            gvDoorStatus.SetRowCellValue(iRow, "DoorRelayStatus", paLocalDoorRelayStatus)
                        Catch ex As Exception

                        End Try
                    End If
                End If
            Next
            ' The filter is turned back on and the data and layout updates are closed in the
            ' reverse order they were opened, so the grid redraws once with all changed cells.
            gvDoorStatus.ActiveFilterEnabled = True
            gvDoorStatus.EndDataUpdate()
            gvDoorStatus.EndUpdate()
        Catch ex As Exception

        End Try
    End Sub

End Class
