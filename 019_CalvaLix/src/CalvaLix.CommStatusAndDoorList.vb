' Polls the Comm_Device_Status table, keeps a per-device cache of connection and I/O status
' strings, passes door-related status changes to DisplayDoorStatus, and builds the door monitoring
' grid from the door and output tables, limited to the user's authorised areas. CheckCommStatus is
' the central routine. When the table's row count differs from the last count seen, it rebuilds
' the door list through ShowDoorList and reallocates every status array, then compares each row
' with its cached copy indexed by SystemWorkID and DeviceID. SetCommRefresh overwrites the cache
' with filler strings so that the next CheckCommStatus pass redisplays the devices. It relies on
' the arrays that CheckCommStatus allocates. gvCommStatus_RowStyle colours rows of the
' communication grid from the cell display text.
Imports Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.Drawing
Imports System.Collections
Imports System.Windows.Forms
Imports System.Data.OleDb

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars.Alerter

Imports CyteTecon


Partial Public Class CalvaLix
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    ''' <summary>
    ''' DoorStatusClass rows shown in the door grid. ShowDoorList replaces this list on each
    ''' rebuild, and the grid is bound directly to it.
    ''' </summary>
    Private DoorMonitoringList As ArrayList
    ''' <summary>
    ''' Number of rows in DoorMonitoringList as of the last ShowDoorList call.
    ''' </summary>
    Private DoorStatusListCount As Integer

    ''' <summary>
    ''' Per-device caches indexed by (SystemWorkID, DeviceID), sized 0..100 by 0..255 by the ReDim
    ''' in CheckCommStatus. They stay Nothing until the first pass that sees a nonzero device count.
    ''' </summary>
    Private arConnectionStatus(,) As String
    Private arCommunicationStatus(,) As String
    Private arCommActivated(,) As String

    ''' <summary>
    ''' Cached main-board status strings. CheckCommStatus compares these with fresh values to decide
    ''' whether a device's door display must be redrawn.
    ''' </summary>
    Private arLogMainInput4Status(,) As String
    Private arLogMainInput2Status(,) As String
    Private arLogMainOutputStatus(,) As String
    Private arLogMainArmStatus(,) As String

    ''' <summary>
    ''' Cached expansion status strings for the AE pair (1 and 2). They are stored on each pass but
    ''' never compared.
    ''' </summary>
    Private arLogExpAEInput4Status1(,) As String
    Private arLogExpAEInput4Status2(,) As String
    Private arLogExpAEInput2Status1(,) As String
    Private arLogExpAEInput2Status2(,) As String

    ''' <summary>
    ''' Cached expansion status strings for the RE pair. Of these, only the two output strings take
    ''' part in the redraw comparison.
    ''' </summary>
    Private arLogExpREOutputStatus1(,) As String
    Private arLogExpREOutputStatus2(,) As String
    Private arLogExpREInput2Status1(,) As String
    Private arLogExpREInput2Status2(,) As String

    ''' <summary>
    ''' Device row count from the previous CheckCommStatus pass. It starts at the Integer default of
    ''' 0, so the first pass with any devices triggers a rebuild.
    ''' </summary>
    Private mDeviceCount As Integer

    ''' <summary>
    ''' Caption and status texts for the communication grid, indices 0 to 9. gvCommStatus_RowStyle
    ''' compares cell display text against entries 6 and 8.
    ''' </summary>
    Private grdColCommunicationStatus(9) As String
    ''' <summary>
    ''' Door grid captions, indices 0 to 6, applied by position in setDoorStatusGridDataSource.
    ''' </summary>
    Private grdColDoorStatus(6) As String

#End Region

#Region "Common Function"

    ''' <summary>
    ''' Reads the device count first, then every device row in SystemWorkID, DeviceID order. A
    ''' redraw of a device's door state happens only when one of five of its status strings differs
    ''' from the cached value, and the cache is updated afterwards regardless.
    ''' </summary>
    Private Sub CheckCommStatus()

        Dim mDataReader As OleDbDataReader
        Dim mDeviceCountReader As OleDbDataReader

        Dim mDeviceQuery As String
        Dim mDeviceCountQuery As String

        ' Both queries read the same table. The count decides whether the caches and the door list
        ' must be rebuilt before the row pass uses them.
        mDeviceQuery = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"
        mDeviceCountQuery = "SELECT COUNT(*) AS DEVICECOUNT FROM Comm_Device_Status"

        Dim arDeviceCount As Integer = 0

        mDeviceCountReader = cmdExcuteReader(mDeviceCountQuery)

        ' If cmdExcuteReader returns Nothing, arDeviceCount stays 0. The rebuild below is then
        ' skipped and the existing caches are kept.
        If mDeviceCountReader Is Nothing = False Then

            ' Check The Device Details
            While mDeviceCountReader.Read

                ' COUNT(*) yields one row, so the loop sets the count once. It goes through
                ' ToString and CInt because the reader returns an Object.
                arDeviceCount = CInt(mDeviceCountReader.Item("DEVICECOUNT").ToString)

            End While

            mDeviceCountReader.Close()

        End If

        mDeviceCountReader = Nothing

        ' Both conditions are required: the count must have changed and must not be zero. For
        ' example, going from 3 devices to 4 rebuilds everything and stores 4. Dropping to 0 keeps
        ' the old caches and the old mDeviceCount.
        If arDeviceCount <> mDeviceCount And arDeviceCount <> 0 Then
            ShowCommList()
            ShowDoorList()

            ' ReDim without Preserve discards all cached values. In VB a string comparison treats
            ' Nothing as an empty string, so every device with non-empty status strings fails the
            ' comparison below and is redisplayed in this same pass. A SystemWorkID above 100 or a
            ' DeviceID above 255 would raise IndexOutOfRangeException.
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

            ' Recorded only after the lists and arrays are rebuilt. A later pass with the same
            ' count therefore skips the rebuild.
            mDeviceCount = arDeviceCount

        End If

        Dim mDBConnection As OleDbConnection = gDatabaseConnection

        ' Update The Current Status
        ' Check The Device Details

        mDataReader = cmdExcuteReader(mDeviceQuery)

        ' Each row supplies the array indices from its SystemWorkID and DeviceID. Those columns
        ' must convert to Integer for CInt to succeed.
        If mDataReader Is Nothing = False Then

            ' Check The Device Details
            While mDataReader.Read
                Dim mSystemWorkID2 As Integer
                Dim mDeviceID2 As Integer
                Dim mStrSystemWorkID2 As String
                Dim mStrDeviceID2 As String
                Dim mStrDeviceName2 As String
                Dim mStrDeviceIP2 As String
                Dim mDeviceType As String
                Dim mConnectionStatus As String
                Dim mCommunicationStatus As String
                Dim mCommActivated As String

                Dim mLogExpAEInput4Status1 As String
                Dim mLogExpAEInput4Status2 As String
                Dim mLogExpAEInput2Status1 As String
                Dim mLogExpAEInput2Status2 As String

                Dim mLogExpREOutputStatus1 As String
                Dim mLogExpREOutputStatus2 As String
                Dim mLogExpREInput2Status1 As String
                Dim mLogExpREInput2Status2 As String

                Dim mLogMainInput4Status As String
                Dim mLogMainInput2Status As String
                Dim mLogMainOutputStatus As String
                Dim mLogMainArmStatus As String

                ' The numeric IDs index the caches, while the string forms of the same columns are
                ' what DisplayDoorStatus receives.
                mSystemWorkID2 = CInt(mDataReader.Item("SystemWorkID"))
                mDeviceID2 = CInt(mDataReader.Item("DeviceID"))
                mStrSystemWorkID2 = mDataReader.Item("SystemWorkID").ToString
                mStrDeviceID2 = mDataReader.Item("DeviceID").ToString
                mStrDeviceName2 = mDataReader.Item("DeviceName").ToString
                mStrDeviceIP2 = mDataReader.Item("DeviceIP").ToString
                mDeviceType = mDataReader.Item("DeviceType").ToString
                mConnectionStatus = mDataReader.Item("ConnectionStatus").ToString
                mCommunicationStatus = mDataReader.Item("CommunicationStatus").ToString
                mCommActivated = mDataReader.Item("CommActivated").ToString

                mLogMainInput4Status = mDataReader.Item("Log4Status").ToString
                mLogMainInput2Status = mDataReader.Item("Log2Status").ToString
                mLogMainOutputStatus = mDataReader.Item("LogOutputStatus").ToString
                mLogMainArmStatus = mDataReader.Item("LogArmStatus").ToString

                mLogExpAEInput4Status1 = mDataReader.Item("LogExpAEInput4Status1").ToString
                mLogExpAEInput4Status2 = mDataReader.Item("LogExpAEInput4Status2").ToString
                mLogExpAEInput2Status1 = mDataReader.Item("LogExpAEInput2Status1").ToString
                mLogExpAEInput2Status2 = mDataReader.Item("LogExpAEInput2Status2").ToString

                mLogExpREOutputStatus1 = mDataReader.Item("LogExpREOutputStatus1").ToString
                mLogExpREOutputStatus2 = mDataReader.Item("LogExpREOutputStatus2").ToString
                mLogExpREInput2Status1 = mDataReader.Item("LogExpREInput2Status1").ToString
                mLogExpREInput2Status2 = mDataReader.Item("LogExpREInput2Status2").ToString

                ' A ConnectionStatus of "0" replaces all twelve I/O status strings with fixed runs
                ' of "a" (16, 4 or 8 characters). The table's values for an offline device are
                ' then ignored. After the first pass that stores these fillers, an offline device
                ' no longer triggers redraws.
                If mConnectionStatus = "0" Then
                    mLogMainInput4Status = "aaaaaaaaaaaaaaaa"
                    mLogMainInput2Status = "aaaa"
                    mLogMainOutputStatus = "aaaaaaaa"
                    mLogMainArmStatus = "aaaa"
                    mLogExpAEInput4Status1 = "aaaaaaaaaaaaaaaa"
                    mLogExpAEInput4Status2 = "aaaaaaaaaaaaaaaa"
                    mLogExpAEInput2Status1 = "aaaa"
                    mLogExpAEInput2Status2 = "aaaa"
                    mLogExpREOutputStatus1 = "aaaaaaaaaaaaaaaa"
                    mLogExpREOutputStatus2 = "aaaaaaaaaaaaaaaa"
                    mLogExpREInput2Status1 = "aaaa"
                    mLogExpREInput2Status2 = "aaaa"
                End If

                ' Update The Current Status...
                If arLogMainInput4Status(mSystemWorkID2, mDeviceID2) <> mLogMainInput4Status Or _
                   arLogMainOutputStatus(mSystemWorkID2, mDeviceID2) <> mLogMainOutputStatus Or _
                   arLogMainArmStatus(mSystemWorkID2, mDeviceID2) <> mLogMainArmStatus Or _
                   arLogExpREOutputStatus1(mSystemWorkID2, mDeviceID2) <> mLogExpREOutputStatus1 Or _
                   arLogExpREOutputStatus2(mSystemWorkID2, mDeviceID2) <> mLogExpREOutputStatus2 Then

                    ' Reached when any of the main 4-input, main output, main arm, or RE output 1
                    ' or 2 strings changed. The input-2 and AE strings are not compared, so a
                    ' change in only those is cached but not redisplayed.
                    DisplayDoorStatus(mStrSystemWorkID2, mStrDeviceID2, mLogMainInput4Status, mLogMainOutputStatus, mLogMainArmStatus, mLogExpREOutputStatus1, mLogExpREOutputStatus2)
                End If

                ' The cache is overwritten after the comparison on every row. The next pass
                ' therefore compares against exactly what was just read, including the offline
                ' filler strings.
                arConnectionStatus(mSystemWorkID2, mDeviceID2) = mConnectionStatus
                arCommunicationStatus(mSystemWorkID2, mDeviceID2) = mCommunicationStatus
                arCommActivated(mSystemWorkID2, mDeviceID2) = mCommActivated

                arLogMainInput4Status(mSystemWorkID2, mDeviceID2) = mLogMainInput4Status
                arLogMainInput2Status(mSystemWorkID2, mDeviceID2) = mLogMainInput2Status
                arLogMainOutputStatus(mSystemWorkID2, mDeviceID2) = mLogMainOutputStatus
                arLogMainArmStatus(mSystemWorkID2, mDeviceID2) = mLogMainArmStatus

                arLogExpAEInput4Status1(mSystemWorkID2, mDeviceID2) = mLogExpAEInput4Status1
                arLogExpAEInput4Status2(mSystemWorkID2, mDeviceID2) = mLogExpAEInput4Status2
                arLogExpAEInput2Status1(mSystemWorkID2, mDeviceID2) = mLogExpAEInput2Status1
                arLogExpAEInput2Status2(mSystemWorkID2, mDeviceID2) = mLogExpAEInput2Status2

                arLogExpREOutputStatus1(mSystemWorkID2, mDeviceID2) = mLogExpREOutputStatus1
                arLogExpREOutputStatus2(mSystemWorkID2, mDeviceID2) = mLogExpREOutputStatus2
                arLogExpREInput2Status1(mSystemWorkID2, mDeviceID2) = mLogExpREInput2Status1
                arLogExpREInput2Status2(mSystemWorkID2, mDeviceID2) = mLogExpREInput2Status2

            End While

            mDataReader.Close()

        End If

        mDataReader = Nothing

    End Sub

    ''' <summary>
    ''' For every device row currently in the table, resets the cached strings to runs of "a". The
    ''' next CheckCommStatus pass then sees a difference for every device whose live status is not
    ''' those same fillers. It writes into the arrays without allocating them, so a CheckCommStatus
    ''' pass with a nonzero count must already have run.
    ''' </summary>
    Private Sub SetCommRefresh()

        Dim mDataReader As OleDbDataReader

        Dim mDeviceQuery As String
        mDeviceQuery = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"

        mDataReader = cmdExcuteReader(mDeviceQuery)

        If mDataReader Is Nothing = False Then

            ' Check The Device Details
            While mDataReader.Read
                Dim mSystemWorkID2 As Integer
                Dim mDeviceID2 As Integer

                mSystemWorkID2 = CInt(mDataReader.Item("SystemWorkID"))
                mDeviceID2 = CInt(mDataReader.Item("DeviceID"))

                ' The connection, communication and activation caches get a single "a".
                ' CheckCommStatus does not compare these three, so they only hold a placeholder
                ' until the next pass overwrites them.
                arConnectionStatus(mSystemWorkID2, mDeviceID2) = "a"
                arCommunicationStatus(mSystemWorkID2, mDeviceID2) = "a"
                arCommActivated(mSystemWorkID2, mDeviceID2) = "a"

                ' Among these fillers, the main 4-input, main output, main arm and RE output
                ' values are the ones whose difference from live data forces DisplayDoorStatus on
                ' the next poll.
                arLogMainInput4Status(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"
                arLogMainInput2Status(mSystemWorkID2, mDeviceID2) = "aaaa"
                arLogMainOutputStatus(mSystemWorkID2, mDeviceID2) = "aaaaaaaa"
                arLogMainArmStatus(mSystemWorkID2, mDeviceID2) = "aaaa"

                arLogExpAEInput4Status1(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput4Status2(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput2Status1(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput2Status2(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"

                arLogExpREOutputStatus1(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"
                arLogExpREOutputStatus2(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status1(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status2(mSystemWorkID2, mDeviceID2) = "aaaaaaaaaaaaaaaa"

            End While

            mDataReader.Close()

        End If

        mDataReader = Nothing

    End Sub

#End Region

#Region "Comm Device Status Function"

    Private Sub ShowCommList()


    End Sub

    Private Sub setCommStatusGridDataSource(ByVal DataSource As ArrayList)

    End Sub

    Private Sub DisplayCommStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paConnectionStatus As String, ByVal paCommunicationStatus As String, ByVal paCommActivated As String)


    End Sub

    ''' <summary>
    ''' Paints a communication grid row red, with the title label's fore colour, when its
    ''' ConnectionStatus display text equals grdColCommunicationStatus(6). Any exception, such as a
    ''' missing column, is caught and ignored, and the row keeps its default appearance.
    ''' </summary>
    Private Sub gvCommStatus_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs)

        Try
            Dim mstrConnectionStatus As String

            Dim currentView As GridView = CType(sender, GridView)

            ' Group rows and other special rows have negative handles and have no cell values to
            ' test, so only data rows are styled.
            If e.RowHandle >= 0 Then

                mstrConnectionStatus = currentView.GetRowCellDisplayText(e.RowHandle, currentView.Columns("ConnectionStatus"))
                Dim mstrCommunicationStatus As String = currentView.GetRowCellDisplayText(e.RowHandle, currentView.Columns("CommunicationStatus"))

                If mstrCommunicationStatus = grdColCommunicationStatus(8) Then

                End If

                ' The comparison uses the grid's display text rather than the bound value. The
                ' caption array must therefore hold exactly the text the column shows.
                If mstrConnectionStatus = grdColCommunicationStatus(6) Then
                    e.Appearance.ForeColor = Me.lbViewTitle.ForeColor
                    e.Appearance.BackColor = Color.Red

                End If

            End If

        Catch eventError As Exception

        End Try

    End Sub

#End Region

#Region "Door Status Function"

    ''' <summary>
    ''' Builds a fresh DoorMonitoringList from three queries in turn: enabled doors, standalone
    ''' outputs of type 1 that are not a door's relay, and enabled expansion-board outputs of type
    ''' 1. Each query is sorted by area and floor on its own, and rows are appended in query order.
    ''' It then binds the list to the grid and restores the saved layout.
    ''' </summary>
    Private Sub ShowDoorList()

        ' A new list is created rather than cleared, so the grid is rebound to a new object on
        ' each rebuild.
        DoorMonitoringList = New ArrayList

        Dim mDataReader As OleDbDataReader
        Dim mQuery As String

        Dim mSystemWorkID As String
        Dim mDeviceID As String

        Dim mDoorID As String
        Dim mDoorName As String

        Dim mAreaName As String
        Dim mFloorName As String

        Dim mDoorEntryReader As String
        Dim mDoorExitReader As String
        Dim mDoorExit As String
        Dim mDoorContact As String
        Dim mDoorRelay As String

        Dim mDoorStatus As String

        Dim mDoorContactStatus As String
        Dim mDoorRelayStatus As String

        Dim mDoorArmStatus As String

        ' A door is included unless DoorEnable is exactly '0'. Rows with a NULL DoorEnable count
        ' as enabled.
        mQuery = "SELECT * FROM System_Device_Door"
        mQuery = mQuery & " WHERE DoorEnable <> N'0' OR DoorEnable IS NULL"
        mQuery = mQuery & " ORDER BY DoorLocationArea, DoorLocationFloor, DoorName"

        mDataReader = cmdExcuteReader(mQuery)

        If mDataReader Is Nothing = False Then

            ' Check The Device Details
            While mDataReader.Read
                Dim mDeviceType As String
                Dim mClockCode As String

                mSystemWorkID = mDataReader.Item("SystemWorkID").ToString
                mDeviceID = mDataReader.Item("DeviceID").ToString
                mDeviceType = ""
                mClockCode = ""
                mDoorID = mDataReader.Item("DoorID").ToString
                mDoorName = mDataReader.Item("DoorName").ToString
                mAreaName = mDataReader.Item("DoorLocationArea").ToString
                mFloorName = mDataReader.Item("DoorLocationFloor").ToString
                mDoorEntryReader = mDataReader.Item("DoorEntryReader").ToString
                mDoorExitReader = mDataReader.Item("DoorExitReader").ToString
                mDoorExit = mDataReader.Item("DoorExit").ToString
                mDoorContact = mDataReader.Item("DoorContact").ToString
                mDoorRelay = mDataReader.Item("DoorRelay").ToString

                mDoorStatus = ""

                mDoorContactStatus = ""
                mDoorRelayStatus = ""

                mDoorArmStatus = ""

                ' Front-end security purpose
                If gUserAuthAreaList(0) = "ALL" Then

                    ' List Out all the Area for system administrator
                    DoorMonitoringList.Add(New DoorStatusClass(mSystemWorkID, mDeviceID, mDeviceType, mClockCode, mDoorID, mDoorName, mAreaName, mFloorName, mDoorEntryReader, _
                                                               mDoorExitReader, mDoorExit, mDoorContact, mDoorRelay, mDoorStatus, mDoorContactStatus, _
                                                               mDoorRelayStatus, mDoorArmStatus))
                Else

                    Dim pos As Integer
                    Dim LoopControl As Integer

                    ' Non-administrators see a row only when an authorised entry equals the area
                    ' and floor joined by " || ". For example, area "Lobby" and floor "L1" must
                    ' match "Lobby || L1" exactly. The loop does not stop at a match, so a
                    ' duplicated entry adds the row twice. Entry 0 is read first, so the list must
                    ' have at least one item.
                    LoopControl = CInt(gUserAuthAreaList.Count - 1)

                    For pos = 0 To LoopControl
                        ' List out only the assigned Authority Area for normal user
                        If gUserAuthAreaList(pos) = (mAreaName & " || " & mFloorName) Then
                            ' Door rows leave device type, clock code and every status field
                            ' empty. The status text is filled in later, not from this query.
                            DoorMonitoringList.Add(New DoorStatusClass(mSystemWorkID, mDeviceID, mDeviceType, mClockCode, mDoorID, mDoorName, mAreaName, mFloorName, mDoorEntryReader, _
                                                                           mDoorExitReader, mDoorExit, mDoorContact, mDoorRelay, mDoorStatus, mDoorContactStatus, _
                                                                           mDoorRelayStatus, mDoorArmStatus))
                        End If
                    Next

                End If

            End While

            mDataReader.Close()

        End If

        mDataReader = Nothing

        ' Output Based....
        mQuery = "SELECT System_Device_Output.SystemWorkID, System_Device_Output.DeviceID, System_Device_Output.OutputID, System_Device_Output.OutputName, "
        mQuery = mQuery & " System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, System_Device_Output.OutputType, System_Device_Door.DoorRelay"

        ' The left join pairs each output with any door on the same system, device and relay
        ' number.
        mQuery = mQuery & " FROM System_Device_Output LEFT OUTER JOIN System_Device_Door ON"
        mQuery = mQuery & "             System_Device_Output.SystemWorkID = System_Device_Door.SystemWorkID AND"
        mQuery = mQuery & "             System_Device_Output.DeviceID = System_Device_Door.DeviceID And"
        mQuery = mQuery & "             System_Device_Output.OutputID = System_Device_Door.DoorRelay"

        ' Keeping only rows where DoorRelay IS NULL drops outputs already used as a door relay.
        ' This stops the same relay from appearing both as a door and as a standalone output.
        mQuery = mQuery & " WHERE (System_Device_Output.OutputType = N'1') AND (System_Device_Door.DoorRelay IS NULL)"
        mQuery = mQuery & " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        mDataReader = cmdExcuteReader(mQuery)

        If mDataReader Is Nothing = False Then

            ' Check The Device Details
            While mDataReader.Read
                Dim mDeviceType As String
                Dim mClockCode As String

                mSystemWorkID = mDataReader.Item("SystemWorkID").ToString
                mDeviceID = mDataReader.Item("DeviceID").ToString
                mDeviceType = ""
                mClockCode = ""
                ' Output rows use the fixed DoorID "DL" and leave reader, exit and contact empty.
                ' Only the relay field, set from OutputID, identifies the physical output.
                mDoorID = "DL"
                mDoorName = mDataReader.Item("OutputName").ToString
                mAreaName = mDataReader.Item("OutputLocationArea").ToString
                mFloorName = mDataReader.Item("OutputLocationFloor").ToString

                mDoorEntryReader = ""
                mDoorExitReader = ""
                mDoorExit = ""
                mDoorContact = ""

                mDoorRelay = mDataReader.Item("OutputID").ToString

                mDoorStatus = ""

                mDoorContactStatus = ""
                mDoorRelayStatus = ""

                mDoorArmStatus = ""

                ' Front-end security purpose
                If gUserAuthAreaList(0) = "ALL" Then

                    ' List Out all the Area for system administrator
                    DoorMonitoringList.Add(New DoorStatusClass(mSystemWorkID, mDeviceID, mDeviceType, mClockCode, mDoorID, mDoorName, mAreaName, mFloorName, mDoorEntryReader, _
                                                               mDoorExitReader, mDoorExit, mDoorContact, mDoorRelay, mDoorStatus, mDoorContactStatus, _
                                                               mDoorRelayStatus, mDoorArmStatus))
                Else

                    Dim pos As Integer
                    Dim LoopControl As Integer

                    LoopControl = CInt(gUserAuthAreaList.Count - 1)

                    For pos = 0 To LoopControl
                        ' List out only the assigned Authority Area for normal user
                        If gUserAuthAreaList(pos) = (mAreaName & " || " & mFloorName) Then
                            DoorMonitoringList.Add(New DoorStatusClass(mSystemWorkID, mDeviceID, mDeviceType, mClockCode, mDoorID, mDoorName, mAreaName, mFloorName, mDoorEntryReader, _
                                                                           mDoorExitReader, mDoorExit, mDoorContact, mDoorRelay, mDoorStatus, mDoorContactStatus, _
                                                                           mDoorRelayStatus, mDoorArmStatus))
                        End If
                    Next

                End If

            End While

            mDataReader.Close()

        End If

        mDataReader = Nothing

        ' Expansion Board Output
        mQuery = "SELECT SystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, OutputID, "
        mQuery = mQuery & "     OutputName, OutputLocationArea, OutputLocationFloor, OutputType"
        mQuery = mQuery & " FROM System_Device_Output_Exp"
        ' Unlike standalone outputs, expansion outputs must also have OutputEnable equal to '1'.
        ' Rows with a NULL OutputEnable are therefore excluded.
        mQuery = mQuery & " WHERE OutputType = N'1' AND OutputEnable = N'1'"
        mQuery = mQuery & " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        mDataReader = cmdExcuteReader(mQuery)

        If mDataReader Is Nothing = False Then

            ' Check The Device Details
            While mDataReader.Read
                Dim mDeviceType As String
                Dim mClockCode As String

                mSystemWorkID = mDataReader.Item("SystemWorkID").ToString
                mDeviceID = mDataReader.Item("DeviceID").ToString
                ' Expansion rows reuse the device type and clock code slots of DoorStatusClass to
                ' carry the board type and board index. This lets one row type describe all three
                ' sources.
                mDeviceType = mDataReader.Item("ExpBoardType").ToString
                mClockCode = mDataReader.Item("ExpBoardIndex").ToString

                mDoorID = "DL"
                mDoorName = mDataReader.Item("OutputName").ToString
                mAreaName = mDataReader.Item("OutputLocationArea").ToString
                mFloorName = mDataReader.Item("OutputLocationFloor").ToString

                mDoorEntryReader = ""
                mDoorExitReader = ""
                mDoorExit = ""
                mDoorContact = ""

                mDoorRelay = mDataReader.Item("OutputID").ToString

                mDoorStatus = ""

                mDoorContactStatus = ""
                mDoorRelayStatus = ""

                mDoorArmStatus = ""

                ' Front-end security purpose
                If gUserAuthAreaList(0) = "ALL" Then

                    ' List Out all the Area for system administrator
                    DoorMonitoringList.Add(New DoorStatusClass(mSystemWorkID, mDeviceID, mDeviceType, mClockCode, mDoorID, mDoorName, mAreaName, mFloorName, mDoorEntryReader, _
                                                               mDoorExitReader, mDoorExit, mDoorContact, mDoorRelay, mDoorStatus, mDoorContactStatus, _
                                                               mDoorRelayStatus, mDoorArmStatus))
                Else

                    Dim pos As Integer
                    Dim LoopControl As Integer

                    LoopControl = CInt(gUserAuthAreaList.Count - 1)

                    For pos = 0 To LoopControl
                        ' List out only the assigned Authority Area for normal user
                        If gUserAuthAreaList(pos) = (mAreaName & " || " & mFloorName) Then
                            DoorMonitoringList.Add(New DoorStatusClass(mSystemWorkID, mDeviceID, mDeviceType, mClockCode, mDoorID, mDoorName, mAreaName, mFloorName, mDoorEntryReader, _
                                                                           mDoorExitReader, mDoorExit, mDoorContact, mDoorRelay, mDoorStatus, mDoorContactStatus, _
                                                                           mDoorRelayStatus, mDoorArmStatus))
                        End If
                    Next

                End If

            End While

            mDataReader.Close()

        End If

        mDataReader = Nothing

        ' The row count is taken after binding. It covers every row appended from the three
        ' queries.
        setDoorStatusGridDataSource(DoorMonitoringList)
        DoorStatusListCount = DoorMonitoringList.Count

        Try

            ' The saved XML layout is applied after setDoorStatusGridDataSource, so it can
            ' override the captions, visibility and widths set there. A missing or unreadable file
            ' is ignored, which leaves the programmatic layout in place. The search text is then
            ' cleared so no saved find filter hides rows.
            gvDoorStatus.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\CalvaLix_grdDoorStatus.xml")
            gvDoorStatus.ExpandAllGroups()
            gvDoorStatus.FindFilterText = ""
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Binds the list to the door grid and configures its 15 columns by position, so columns 0 to
    ''' 14 must already exist in the view. BeginUpdate and EndUpdate batch the changes into one
    ''' repaint.
    ''' </summary>
    Private Sub setDoorStatusGridDataSource(ByVal DataSource As ArrayList)

        With gvDoorStatus
            .BeginUpdate()
            ' Field names are assigned after the data source is set. Each column then binds by
            ' name to the matching property of the DoorStatusClass objects in the list.
            grdDoorStatus.DataSource = DataSource

            ' Map Grid Display Field Name.
            .Columns(0).FieldName = "SystemWorkID"
            .Columns(1).FieldName = "DeviceID"
            .Columns(2).FieldName = "DoorID"
            .Columns(3).FieldName = "DoorLocationArea"
            .Columns(4).FieldName = "DoorLocationFloor"
            .Columns(5).FieldName = "DoorName"
            .Columns(6).FieldName = "DoorEntryReader"
            .Columns(7).FieldName = "DoorExitReader"
            .Columns(8).FieldName = "DoorExit"
            .Columns(9).FieldName = "DoorContact"
            .Columns(10).FieldName = "DoorRelay"
            .Columns(11).FieldName = "DoorContactStatus"
            .Columns(12).FieldName = "DoorRelayStatus"
            .Columns(13).FieldName = "DoorStatus"
            .Columns(14).FieldName = "DoorArmStatus"

            ' Visible captions come from grdColDoorStatus by index. Contact status and relay
            ' status (11 and 12) use entries 3 and 4, and arm status (14) uses entry 6.
            .Columns(3).Caption = grdColDoorStatus(0)
            .Columns(4).Caption = grdColDoorStatus(1)
            .Columns(5).Caption = grdColDoorStatus(2)
            .Columns(11).Caption = grdColDoorStatus(3)
            .Columns(12).Caption = grdColDoorStatus(4)
            .Columns(14).Caption = grdColDoorStatus(6)

            .Columns(0).Caption = "SystemWorkID"
            .Columns(1).Caption = "DeviceID"
            .Columns(2).Caption = "DoorID"
            .Columns(6).Caption = "DoorEntryReader"
            .Columns(7).Caption = "DoorExitReader"
            .Columns(8).Caption = "DoorExit"
            ' The hidden contact, relay and door-status columns reuse entries 3, 4 and 5. So entry
            ' 5 only ever captions a column that is hidden here, unless the restored layout shows
            ' it.
            .Columns(9).Caption = grdColDoorStatus(3)
            .Columns(10).Caption = grdColDoorStatus(4)
            .Columns(13).Caption = grdColDoorStatus(5)

            ' After these lines only area, floor, name, contact status, relay status and arm
            ' status remain visible. The identifiers stay bound for code that reads them but are
            ' not shown.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
            .Columns(10).Visible = False
            .Columns(13).Visible = False

            ' The grid is display-only: no adding, deleting or editing of rows.
            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.Editable = False

            .RefreshData()
            .ExpandAllGroups()
            .BestFitColumns()

            ' A cell focus frame with a transparent focused-row background keeps the focused row
            ' from masking colours applied to rows.
            .FocusRectStyle = DrawFocusRectStyle.CellFocus
            .Appearance.FocusedRow.BackColor = Color.Transparent

            ' Ends the update batch opened by BeginUpdate above. The grid repaints once, after all
            ' the column changes.
            .EndUpdate()
        End With
    End Sub

#End Region

End Class
