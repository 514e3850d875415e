' Tracks device status for the map screen and places icons on it. AddMapItemOnMapImage builds one
' icon control on the definition map or the monitoring map and sets its size, image and mouse
' handlers. A tick timer calls CheckCommStatus, which reads every Comm_Device_Status row and
' compares each status string with a cached copy in arrays indexed by (SystemWorkID, DeviceID). It
' calls only the Display routines whose inputs changed, then stores the new values.
' InitCommDeviceStatus resets the rows in the database, and SetCommRefresh fills the cache with
' filler strings so later checks see changed values and redraw.
Imports CyteTecon.DatabaseHelper
Imports System.Data.OleDb
Imports CyteTecon
Imports System.Threading

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form Variable"

#End Region

#Region "Picture Item Process For Designer"

    ''' <summary>
    ''' Builds one icon control and docks it on the definition map (peMapDef) when paMapType is
    ''' "Definition", or on the monitoring map (peMapMo) for any other value. paMapIconSize is a
    ''' code from "0" to "4" that picks the edge length; an unknown code falls back to 32 pixels.
    ''' </summary>
    Private Sub AddMapItemOnMapImage(ByVal paMapItemType As String, ByVal paMapItemName As String, _
                                     ByVal paMapItemPositionX As Integer, ByVal paMapItemPositionY As Integer, _
                                     ByVal paMapType As String, ByVal paMapIconSize As String)

        ' Holds the edge length in pixels for a square icon; door icons use it as is and output or
        ' input icons use it minus 8.
        Dim wdthheight As Integer

        Dim dynPB As New DevExpress.XtraEditors.PictureEdit

        If paMapType = "Definition" Then
            ' The control is added to its parent before it is positioned, so the Location set
            ' below is relative to that map image.
            peMapDef.Controls.Add(dynPB)
        Else
            peMapMo.Controls.Add(dynPB)
        End If
        ' Name holds the item type rather than a unique id, so several icons of the same type
        ' share a Name; code that identifies an icon has to use Tag or ToolTip.
        dynPB.Name = paMapItemType
        dynPB.ToolTip = paMapItemName
        ' Tag packs the item name, X and Y into one string separated by "◆". Code that splits the
        ' Tag later depends on this order and on the name containing no "◆". Example: name D1 at
        ' (120, 40) gives "D1◆120◆40".
        dynPB.Tag = paMapItemName & "◆" & paMapItemPositionX & "◆" & paMapItemPositionY
        dynPB.Location = New System.Drawing.Point(paMapItemPositionX, paMapItemPositionY)

        Select Case paMapIconSize
            Case "0" 'Size24
                wdthheight = 24
            Case "1" 'Size28
                wdthheight = 28
            Case "2" 'Size32
                wdthheight = 32
            Case "3" 'Size46
                wdthheight = 46
            Case "4" 'Size52
                wdthheight = 52
            Case Else
                wdthheight = 32
        End Select
        ' mIconSize keeps only the size of the icon built last, so it reflects the size code of
        ' the most recent call.
        mIconSize = wdthheight

        ' Definition mode shows neutral design images. Monitoring mode starts every icon from its
        ' closed or off image, and the status display routines change it later. An unknown item
        ' type is drawn as a door in both modes.
        If paMapType = "Definition" Then
            Select Case paMapItemType
                Case "Door"
                    dynPB.Size = New System.Drawing.Size(wdthheight, wdthheight)
                    ' Bitmap(Type, name) loads an embedded resource from the form's assembly,
                    ' scoped to the form type's namespace. A resource that is renamed or missing
                    ' makes this constructor throw, and nothing in this method catches the error.
                    dynPB.Image = New Bitmap(Me.GetType(), "DOOR.png")
                Case "DoorLock"
                    dynPB.Size = New System.Drawing.Size(wdthheight, wdthheight)
                    dynPB.Image = New Bitmap(Me.GetType(), "DOOR.png")
                Case "Output"
                    ' Output and input icons are 8 pixels smaller than doors. For example, size
                    ' code "2" gives 32x32 for a door and 24x24 for an output.
                    dynPB.Size = New System.Drawing.Size(wdthheight - 8, wdthheight - 8)
                    dynPB.Image = New Bitmap(Me.GetType(), "OUTPUT.png")
                Case "Input_4"
                    dynPB.Size = New System.Drawing.Size(wdthheight - 8, wdthheight - 8)
                    dynPB.Image = New Bitmap(Me.GetType(), "INPUT.png")
                Case "Input_2"
                    dynPB.Size = New System.Drawing.Size(wdthheight - 8, wdthheight - 8)
                    dynPB.Image = New Bitmap(Me.GetType(), "INPUT.png")
                Case Else
                    dynPB.Size = New System.Drawing.Size(wdthheight, wdthheight)
                    dynPB.Image = New Bitmap(Me.GetType(), "DOOR.png")
            End Select
        Else
            Select Case paMapItemType
                Case "Door"
                    dynPB.Size = New System.Drawing.Size(wdthheight, wdthheight)
                    dynPB.Image = New Bitmap(Me.GetType(), "DCLL.png")
                Case "DoorLock"
                    dynPB.Size = New System.Drawing.Size(wdthheight, wdthheight)
                    dynPB.Image = New Bitmap(Me.GetType(), "DCLL.png")
                Case "Output"
                    dynPB.Size = New System.Drawing.Size(wdthheight - 8, wdthheight - 8)
                    dynPB.Image = New Bitmap(Me.GetType(), "OUP_OFF.png")
                Case "Input_4"
                    dynPB.Size = New System.Drawing.Size(wdthheight - 8, wdthheight - 8)
                    dynPB.Image = New Bitmap(Me.GetType(), "INP_OFF.png")
                Case "Input_2"
                    dynPB.Size = New System.Drawing.Size(wdthheight - 8, wdthheight - 8)
                    dynPB.Image = New Bitmap(Me.GetType(), "INP_OFF.png")
                Case Else
                    dynPB.Size = New System.Drawing.Size(wdthheight, wdthheight)
                    dynPB.Image = New Bitmap(Me.GetType(), "DCLL.png")
            End Select
        End If
        dynPB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        dynPB.BackColor = System.Drawing.Color.Transparent
        ' Zoom scales the image to fit the square control while keeping its aspect ratio, so a
        ' single image file works for every size code.
        dynPB.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        dynPB.Anchor = AnchorStyles.None
        dynPB.Properties.ShowMenu = False
        dynPB.Show()

        ' Every icon shares the same three handlers, so the handlers have to tell icons apart
        ' through the sender's Name, ToolTip or Tag.
        AddHandler dynPB.MouseDown, AddressOf peMapItem_MouseDown
        AddHandler dynPB.MouseUp, AddressOf peMapItem_MouseUp
        AddHandler dynPB.DoubleClick, AddressOf peMapItem_DoubleClick

    End Sub

    ''' <summary>
    ''' Removes the map header and all placed items for one area and floor pair, then confirms to
    ''' the user. The two deletes run as separate statements with no transaction, so the detail
    ''' delete does not run if the master delete throws.
    ''' </summary>
    Private Sub DeleteMapInfo(ByVal strArea As String, ByVal strFloor As String)
        Dim strTmp As String
        strTmp = "DELETE FROM System_Map_Master"
        ' Replace doubles every single quote so the value stays inside the N'...' Unicode literal.
        ' For example, an area of O'Hare becomes N'O''Hare'.
        strTmp += " WHERE MapLocationArea = N'" & Replace(strArea, "'", "''") & "' AND MapLocationFloor = N'" & Replace(strFloor, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strTmp)

        strTmp = "DELETE FROM System_Map_Detail"
        strTmp += " WHERE MapLocationArea = N'" & Replace(strArea, "'", "''") & "' AND MapLocationFloor = N'" & Replace(strFloor, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strTmp)
        MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")
    End Sub


#End Region

#Region "tmrCommAndDeviceStatus Control"


    ''' <summary>
    ''' Sets the connection flags and the main status strings back to all zeros. The expansion
    ''' status columns are not touched. Passing "0" for either id drops the WHERE clause, so the
    ''' update then resets every row in Comm_Device_Status.
    ''' </summary>
    Private Sub InitCommDeviceStatus(ByVal strSystemWorkID As String, ByVal strDeviceID As String)

        Dim strTmp As String
        strTmp = "UPDATE Comm_Device_Status"
        strTmp += " SET"
        strTmp += "     ConnectionStatus = N'0',"
        strTmp += "     CommunicationStatus = N'0',"
        strTmp += "     CommActivated = N'0',"
        ' Each zero string has the length of its status field: 16 characters for four-state
        ' inputs, 4 for two-state inputs, 8 for outputs and 4 for arm status, one character per
        ' point.
        strTmp += "     Log4Status = N'0000000000000000',"
        strTmp += "     Log2Status = N'0000',"
        strTmp += "     LogOutputStatus = N'00000000',"
        strTmp += "     LogArmStatus = N'0000'"
        ' And evaluates both sides; the filter applies only when both ids differ from "0".
        If strSystemWorkID <> "0" And strDeviceID <> "0" Then
            strTmp += " WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        End If
        DatabaseHelper.cmdExcuteNonQuery(strTmp)

    End Sub

    ''' <summary>
    ''' Stopping the timer while the check runs keeps the interval counted from the end of the work.
    ''' A slow database read therefore does not stack up ticks. The Finally restarts the timer even
    ''' after an exception, and the empty Catch drops the error and stays silent.
    ''' </summary>
    Private Sub tmrCommAndDeviceStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCommAndDeviceStatus.Tick

        tmrCommAndDeviceStatus.Enabled = False
        '-------------------------------------------------------------------------

        Try
            CheckCommStatus()

            '-------------------------------------------------------------------------
        Catch ex As Exception
        Finally
            tmrCommAndDeviceStatus.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Compares the current Comm_Device_Status rows with the cached arrays and redraws only what
    ''' changed. The arrays are indexed by SystemWorkID (0 to 100) and DeviceID (0 to 255). An id
    ''' outside those ranges throws, which ends this pass, and the tick handler swallows the
    ''' exception.
    ''' </summary>
    Private Sub CheckCommStatus()

        Dim dataReader As OleDbDataReader
        Dim deviceCountReader As OleDbDataReader
        Dim strTmp As String
        Dim strDevStatus As String
        strTmp = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"

        Dim lvDevStatusCount As String
        lvDevStatusCount = "SELECT COUNT(*) AS DEVICECOUNT FROM Comm_Device_Status"

        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strDeviceName As String
        Dim strDeviceIP As String
        Dim strDeviceType As String
        Dim strConnectionStatus As String
        Dim strCommunicationStatus As String
        Dim strCommActivated As String
        Dim intSystemWorkID As Integer
        Dim intDeviceID As Integer

        Dim llDevCount As Integer
        llDevCount = 0

        ' COUNT(*) returns one row, so the loop leaves llDevCount at the total number of status
        ' rows, or 0 when the reader is Nothing.
        deviceCountReader = cmdExcuteReader(lvDevStatusCount)

        If Not deviceCountReader Is Nothing Then
            While deviceCountReader.Read
                llDevCount = CInt(deviceCountReader("DEVICECOUNT").ToString)
            End While
            deviceCountReader.Close()
        End If
        deviceCountReader = Nothing

        ' This parses as (mCrtArea = cbeMapMoArea.Text) = False, so the block runs when the
        ' selected area or floor differs from the one last cached. ReDim without Preserve empties
        ' every cache slot. VB compares an empty slot as an empty string, so on the next pass any
        ' non-empty status from the database counts as changed and the new floor is redrawn in
        ' full.
        If mCrtArea = cbeMapMoArea.Text = False Or _
           mCrtFloor = cbeMapMoFloor.Text = False Then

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

            ' The device count and the current area and floor are recorded only when the cache is
            ' rebuilt, so mDeviceCount does not change on ordinary ticks.
            mDeviceCount = llDevCount
            mCrtArea = cbeMapMoArea.Text
            mCrtFloor = cbeMapMoFloor.Text

        End If

        Dim lvValue As Object = CyteTecon.DatabaseHelper.gDatabaseConnection

        ' Rows come back sorted by SystemWorkID and then DeviceID, so the displays update in a
        ' fixed device order on each pass.
        Dim dataReader1 As OleDb.OleDbDataReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strTmp)

        If (Not dataReader1 Is Nothing) Then
            While (dataReader1.Read())
                ' CInt fails on a null or non-numeric id. The pass then stops at that row, and any
                ' rows after it wait for the next tick.
                intSystemWorkID = CInt(dataReader1("SystemWorkID"))
                intDeviceID = CInt(dataReader1("DeviceID"))

                strSystemWorkID = dataReader1("SystemWorkID").ToString
                strDeviceID = dataReader1("DeviceID").ToString
                strDeviceName = dataReader1("DeviceName").ToString
                strDeviceIP = dataReader1("DeviceIP").ToString
                strDeviceType = dataReader1("DeviceType").ToString
                strConnectionStatus = dataReader1("ConnectionStatus").ToString
                strCommunicationStatus = dataReader1("CommunicationStatus").ToString
                strCommActivated = dataReader1("CommActivated").ToString

                Dim strLogMainInput4Status As String
                Dim strLogMainInput2Status As String
                Dim strLogMainOutputStatus As String
                Dim strLogMainArmStatus As String

                Dim strLogExpAEInput4Status1 As String
                Dim strLogExpAEInput4Status2 As String
                Dim strLogExpAEInput2Status1 As String
                Dim strLogExpAEInput2Status2 As String
                Dim strLogExpREOutputStatus1 As String
                Dim strLogExpREOutputStatus2 As String
                Dim strLogExpREInput2Status1 As String
                Dim strLogExpREInput2Status2 As String

                strLogMainInput4Status = dataReader1("Log4Status").ToString
                strLogMainInput2Status = dataReader1("Log2Status").ToString
                strLogMainOutputStatus = dataReader1("LogOutputStatus").ToString
                strLogMainArmStatus = dataReader1("LogArmStatus").ToString

                strLogExpAEInput4Status1 = dataReader1("LogExpAEInput4Status1").ToString
                strLogExpAEInput4Status2 = dataReader1("LogExpAEInput4Status2").ToString
                strLogExpAEInput2Status1 = dataReader1("LogExpAEInput2Status1").ToString
                strLogExpAEInput2Status2 = dataReader1("LogExpAEInput2Status2").ToString

                strLogExpREOutputStatus1 = dataReader1("LogExpREOutputStatus1").ToString
                strLogExpREOutputStatus2 = dataReader1("LogExpREOutputStatus2").ToString
                strLogExpREInput2Status1 = dataReader1("LogExpREInput2Status1").ToString
                strLogExpREInput2Status2 = dataReader1("LogExpREInput2Status2").ToString

                ' When a device is disconnected, its status strings are replaced with "a" filler
                ' of the same lengths as the real fields, so the icons are drawn from that filler
                ' instead of from stale database values.
                If strConnectionStatus = "0" Then
                    'Connection Status 0 이면 다른 상태값도 초기화한다.
                    strLogMainInput4Status = "aaaaaaaaaaaaaaaa"
                    strLogMainInput2Status = "aaaa"
                    strLogMainOutputStatus = "aaaaaaaa"
                    strLogMainArmStatus = "aaaa"

                    strLogExpAEInput4Status1 = "aaaaaaaaaaaaaaaa"
                    strLogExpAEInput4Status2 = "aaaaaaaaaaaaaaaa"
                    strLogExpAEInput2Status1 = "aaaa"
                    strLogExpAEInput2Status2 = "aaaa"

                    strLogExpREOutputStatus1 = "aaaaaaaaaaaaaaaa"
                    strLogExpREOutputStatus2 = "aaaaaaaaaaaaaaaa"
                    strLogExpREInput2Status1 = "aaaa"
                    strLogExpREInput2Status2 = "aaaa"
                End If

                ' The door display depends on the main input, output and arm status plus both
                ' expansion output blocks. A change in any one of them redraws the doors. The
                ' compare has to run before the cache assignments further down, otherwise nothing
                ' would ever differ.
                If arLogMainInput4Status(intSystemWorkID, intDeviceID) <> strLogMainInput4Status Or _
                   arLogMainOutputStatus(intSystemWorkID, intDeviceID) <> strLogMainOutputStatus Or _
                   arLogMainArmStatus(intSystemWorkID, intDeviceID) <> strLogMainArmStatus Or _
                   arLogExpREOutputStatus1(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus1 Or _
                   arLogExpREOutputStatus2(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus2 Then

                    DisplayDoorStatus(strSystemWorkID, strDeviceID, _
                                      strLogMainInput4Status, strLogMainOutputStatus, strLogMainArmStatus, _
                                      strLogExpREOutputStatus1, strLogExpREOutputStatus2)
                End If

                'DoorLockStatus를 만들기 위해서 Block Status와 연관된 값이 바뀌면 따로 수행해 줘야 한다.

                'Output Status
                If arLogMainOutputStatus(intSystemWorkID, intDeviceID) <> strLogMainOutputStatus Then
                    ' The door-lock state is derived from the main output status, so it is redrawn
                    ' whenever that status changes. Empty strings are passed for the expansion
                    ' position arguments here.
                    DisplayDoorLockStatus(strSystemWorkID, strDeviceID, "", "", strLogMainOutputStatus)
                End If

                'Input Status 
                If arLogMainInput4Status(intSystemWorkID, intDeviceID) <> strLogMainInput4Status Then
                    ' The input display takes both the four-state and the two-state strings. If
                    ' both change in one pass, it runs twice with the same arguments.
                    DisplayInputStatus(strSystemWorkID, strDeviceID, strLogMainInput4Status, strLogMainInput2Status)
                End If

                'Input Status 
                If arLogMainInput2Status(intSystemWorkID, intDeviceID) <> strLogMainInput2Status Then
                    DisplayInputStatus(strSystemWorkID, strDeviceID, strLogMainInput4Status, strLogMainInput2Status)
                End If

                'Output Status
                If arLogMainOutputStatus(intSystemWorkID, intDeviceID) <> strLogMainOutputStatus Then
                    DisplayOutputStatus(strSystemWorkID, strDeviceID, strLogMainOutputStatus)
                End If

                'Expansin Input Status
                If arLogExpAEInput4Status1(intSystemWorkID, intDeviceID) <> strLogExpAEInput4Status1 Then
                    ' The expansion calls follow a fixed argument pattern. The third argument is
                    ' "0" for the AE columns and "1" for the RE columns. The fourth is "0" for the
                    ' Status1 column and "1" for Status2. The fifth is "10" with the Input4
                    ' columns and "20" with the Input2 columns.
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "0", "10", strLogExpAEInput4Status1)
                End If

                If arLogExpAEInput4Status2(intSystemWorkID, intDeviceID) <> strLogExpAEInput4Status2 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "1", "10", strLogExpAEInput4Status2)
                End If

                If arLogExpAEInput2Status1(intSystemWorkID, intDeviceID) <> strLogExpAEInput2Status1 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "0", "20", strLogExpAEInput2Status1)
                End If

                If arLogExpAEInput2Status2(intSystemWorkID, intDeviceID) <> strLogExpAEInput2Status2 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "1", "20", strLogExpAEInput2Status2)
                End If

                If arLogExpREOutputStatus1(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus1 Then
                    ' A change in an expansion output block also redraws the door locks for that
                    ' block, using the main output status as the base.
                    DisplayExpansionOutputStatus(strSystemWorkID, strDeviceID, "1", "0", strLogExpREOutputStatus1)
                    DisplayDoorLockStatus(strSystemWorkID, strDeviceID, "1", "0", strLogMainOutputStatus)
                End If

                If arLogExpREOutputStatus2(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus2 Then
                    DisplayExpansionOutputStatus(strSystemWorkID, strDeviceID, "1", "1", strLogExpREOutputStatus2)
                    DisplayDoorLockStatus(strSystemWorkID, strDeviceID, "1", "1", strLogMainOutputStatus)
                End If

                If arLogExpREInput2Status1(intSystemWorkID, intDeviceID) <> strLogExpREInput2Status1 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "1", "0", "20", strLogExpREInput2Status1)
                End If

                If arLogExpREInput2Status2(intSystemWorkID, intDeviceID) <> strLogExpREInput2Status2 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "1", "1", "20", strLogExpREInput2Status2)
                End If




                'Connecton Status
                arConnectionStatus(intSystemWorkID, intDeviceID) = strConnectionStatus

                'Door Communication Status
                arCommunicationStatus(intSystemWorkID, intDeviceID) = strCommunicationStatus

                'Comm Activated
                arCommActivated(intSystemWorkID, intDeviceID) = strCommActivated

                'Input4 Status
                arLogMainInput4Status(intSystemWorkID, intDeviceID) = strLogMainInput4Status

                'Input2 status
                arLogMainInput2Status(intSystemWorkID, intDeviceID) = strLogMainInput2Status

                'Output Status
                arLogMainOutputStatus(intSystemWorkID, intDeviceID) = strLogMainOutputStatus

                'Arm Status
                arLogMainArmStatus(intSystemWorkID, intDeviceID) = strLogMainArmStatus

                'Expansion Input Status ,
                arLogExpAEInput4Status1(intSystemWorkID, intDeviceID) = strLogExpAEInput4Status1
                ' The cache is written only after all compares for this row. The next tick
                ' compares against exactly what was just drawn.
                arLogExpAEInput4Status2(intSystemWorkID, intDeviceID) = strLogExpAEInput4Status2
                arLogExpAEInput2Status1(intSystemWorkID, intDeviceID) = strLogExpAEInput2Status1
                arLogExpAEInput2Status2(intSystemWorkID, intDeviceID) = strLogExpAEInput2Status2

                arLogExpREOutputStatus1(intSystemWorkID, intDeviceID) = strLogExpREOutputStatus1
                arLogExpREOutputStatus2(intSystemWorkID, intDeviceID) = strLogExpREOutputStatus2
                arLogExpREInput2Status1(intSystemWorkID, intDeviceID) = strLogExpREInput2Status1
                arLogExpREInput2Status2(intSystemWorkID, intDeviceID) = strLogExpREInput2Status2

            End While

            ' The reader is closed only when it was returned. If an exception leaves the loop
            ' early, the Close is skipped.
            dataReader1.Close()

        End If
        dataReader1 = Nothing

    End Sub

    ''' <summary>
    ''' Overwrites the cached status of every device in the table with "a" filler strings. The next
    ''' CheckCommStatus then sees a difference for any device whose live values differ from the
    ''' filler, and redraws it. The arrays must already be allocated, because this method does not
    ''' ReDim them.
    ''' </summary>
    Private Sub SetCommRefresh()

        Dim dataReader As OleDbDataReader
        Dim strTmp As String
        Dim strDevStatus As String
        strTmp = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"

        Dim strSystemWorkID As String
        Dim strDeviceID As String

        Dim intSystemWorkID As Integer
        Dim intDeviceID As Integer

        dataReader = cmdExcuteReader(strTmp)

        If Not dataReader Is Nothing Then
            While dataReader.Read
                intSystemWorkID = CInt(dataReader("SystemWorkID"))
                intDeviceID = CInt(dataReader("DeviceID"))

                'Connecton Status
                arConnectionStatus(intSystemWorkID, intDeviceID) = "a"

                'Door Communication Status
                arCommunicationStatus(intSystemWorkID, intDeviceID) = "a"

                'Comm Activated
                arCommActivated(intSystemWorkID, intDeviceID) = "a"

                'Input4 Status
                arLogMainInput4Status(intSystemWorkID, intDeviceID) = "aaaaaaaa"

                'Input2 status
                arLogMainInput2Status(intSystemWorkID, intDeviceID) = "aaaa"

                'Output Status
                arLogMainOutputStatus(intSystemWorkID, intDeviceID) = "aaaaaaaa"

                'Arm Status
                arLogMainArmStatus(intSystemWorkID, intDeviceID) = "aaaa"

                'Expansion Input Status
                arLogExpAEInput4Status1(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput4Status2(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"
                ' The expansion two-state slots get 16-character filler here, while
                ' CheckCommStatus writes 4-character filler for them.
                arLogExpAEInput2Status1(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpAEInput2Status2(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"

                'Expansion Output Status
                arLogExpREOutputStatus1(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREOutputStatus2(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status1(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"
                arLogExpREInput2Status2(intSystemWorkID, intDeviceID) = "aaaaaaaaaaaaaaaa"

            End While

            dataReader.Close()

        End If
        dataReader = Nothing

    End Sub


#End Region

#Region "Map Control"

    ''' <summary>
    ''' Refreshes the event display on its own timer. The timer is stopped while DisplayEventStatus
    ''' runs, and the call is skipped when the shared database connection is closed.
    ''' </summary>
    Private Sub tmrEventStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEventStatus.Tick
        tmrEventStatus.Stop()
        Try
            ' Only the Closed state is skipped; other states such as Broken still reach
            ' DisplayEventStatus. Any exception that causes is swallowed by the Catch.
            If gDatabaseConnection.State = ConnectionState.Closed Then
            Else

                DisplayEventStatus()

            End If
        Catch ex As Exception
        End Try
        ' Start sits outside the Try, so the timer restarts after both success and a swallowed
        ' exception.
        tmrEventStatus.Start()
    End Sub

#End Region

End Class
