' Fills two tree views on this form from the System_Device tables, loads whatever node the user
' picks into the tabbed editor, and queues a device's event and input setup for upload.
' LoadDeviceList builds a device tree in which each device has a reader group and an input group.
' LoadAreaDoorList builds a location tree of doors and inputs grouped by area and floor, and a
' door's children are only filled in when the door is expanded. The two selection handlers split
' the picked node's FullPath and use the segment count and the parent indexes to decide what was
' picked. They then set the shared m_DeviceID, m_ReaderID, m_InputID and name fields, which the
' Display methods and tab handlers read, and UploadDataToDevice sends RSTART and then queues IOD0
' and ITO0 rows, each batch closed by an FLW0 call.
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports System.Net.Sockets
Imports System.Net
Imports CyteTecon

Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside an N'...' literal in the concatenated
    ''' queries below; for example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Builds the device tree from scratch. Each device becomes a root node with two fixed
    ''' children: the cit0013 group at index 0 holds reader names, and the cit0014 group at index 1
    ''' holds input names. tvwDeviceList_AfterSelect relies on these two indexes to tell a reader
    ''' leaf from an input leaf.
    ''' </summary>
    Private Sub LoadDeviceList()
        Dim strDeviceName As OleDbDataReader
        Dim strDeviceEventList As OleDbDataReader
        Dim strReaderEventList As OleDbDataReader
        Dim lCount As Integer
        Dim waitDialog As WaitDialogForm
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        waitDialog = New WaitDialogForm(msg0902, msg0901, New System.Drawing.Size(1200, 80))
        Try
            ' Redraw is suspended while many nodes are added, and the matching EndUpdate calls
            ' come after the device loop.
            LayoutControlGroup.BeginUpdate()
            tvwDeviceList.BeginUpdate()
            tvwDeviceList.Nodes.Clear()
            ' Devices are read in DeviceName order, so the tree lists them alphabetically.
            strDeviceName = DatabaseHelper.cmdExcuteReader("SELECT * FROM System_Device ORDER BY DeviceName")
            While strDeviceName.Read()
                tvwDeviceList.Nodes.Add(strDeviceName("DeviceName").ToString)
                ' lCount starts at 0 and goes up once per device. Because the tree was just
                ' cleared and roots are appended in read order, lCount is always the index of the
                ' root that was just added.
                tvwDeviceList.Nodes(lCount).Nodes.Add(cit0013)
                ' Readers are matched to this device by its DeviceID and go under group 0.
                strReaderEventList = DatabaseHelper.cmdExcuteReader("SELECT * FROM System_Device_Reader WHERE DeviceID = N'" & EscapeSql(strDeviceName("DeviceID").ToString) & "'")
                While strReaderEventList.Read
                    tvwDeviceList.Nodes(lCount).Nodes(0).Nodes.Add(strReaderEventList("ReaderName").ToString)
                End While
                ' Each inner reader is closed before the next device row is read.
                strReaderEventList.Close()
                tvwDeviceList.Nodes(lCount).Nodes.Add(cit0014)
                ' Inputs for the same DeviceID go under group 1.
                strDeviceEventList = DatabaseHelper.cmdExcuteReader("SELECT * FROM System_Device_Input WHERE DeviceID = N'" & EscapeSql(strDeviceName("DeviceID").ToString) & "'")
                While strDeviceEventList.Read
                    tvwDeviceList.Nodes(lCount).Nodes(1).Nodes.Add(strDeviceEventList("InputName").ToString)
                End While
                strDeviceEventList.Close()
                lCount = lCount + 1
            End While
            strDeviceName.Close()
            tvwDeviceList.EndUpdate()
            LayoutControlGroup.EndUpdate()
        Finally
            ' The wait dialog is disposed in Finally, so it closes even when a query throws.
            If Not (waitDialog Is Nothing) Then
                waitDialog.Dispose()
                waitDialog = Nothing
            End If
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the location tree with two roots. The cit0012 root at index 0 holds area &gt; floor
    ''' &gt; door, and every door gets three placeholder groups (cit0013, itm0033, itm0032). Those
    ''' groups are refilled by LoadTreeReaderInputOutputList when the door is expanded. The cit0014
    ''' root at index 1 holds area &gt; floor &gt; input name.
    ''' </summary>
    Private Sub LoadAreaDoorList()
        Dim strSearchAreaList As OleDbDataReader
        Dim strSearchFloorList As OleDbDataReader
        Dim strDoorEventList As OleDbDataReader
        Dim strFloorEventList As OleDbDataReader

        Dim lArea As Integer = 0
        Dim lFloor As Integer = 0
        Dim lDoor As Integer = 0
        Dim lDeviceEvent As Integer = 0
        Dim strSQL As String
        Dim waitDialog As WaitDialogForm
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        waitDialog = New WaitDialogForm(msg0902, msg0901, New System.Drawing.Size(1200, 80))
        Try
            tvwDoorList.BeginUpdate()
            tvwDoorList.Nodes.Clear()
            tvwDoorList.Nodes.Add(cit0012)
            ' DISTINCT gives one area node per area value, in sorted order.
            strSearchAreaList = DatabaseHelper.cmdExcuteReader("SELECT DISTINCT DoorLocationArea  FROM System_Device_Door ORDER BY DoorLocationArea")
            If (Not strSearchAreaList Is Nothing) Then
                While strSearchAreaList.Read()
                    tvwDoorList.Nodes(0).Nodes.Add(strSearchAreaList("DoorLocationArea").ToString)
                    strSearchFloorList = DatabaseHelper.cmdExcuteReader("SELECT DISTINCT DoorLocationFloor FROM System_Device_Door WHERE DoorLocationArea = N'" & EscapeSql(strSearchAreaList("DoorLocationArea").ToString) & "' ORDER BY DoorLocationFloor")
                    ' lFloor restarts at 0 for each area because floor indexes count from the
                    ' current area node. lArea, by contrast, keeps counting across areas.
                    lFloor = 0
                    While strSearchFloorList.Read()
                        tvwDoorList.Nodes(0).Nodes(lArea).Nodes.Add(strSearchFloorList("DoorLocationFloor").ToString)
                        ' Doors are selected by both area and floor, so each floor node receives
                        ' only its own doors, sorted by DoorName.
                        strSQL = "SELECT * FROM System_Device_Door WHERE DoorLocationArea = N'" & EscapeSql(strSearchAreaList("DoorLocationArea").ToString) & "'" & " AND DoorLocationFloor = N'" & EscapeSql(strSearchFloorList("DoorLocationFloor").ToString) & "' ORDER BY DoorName"
                        strDoorEventList = DatabaseHelper.cmdExcuteReader(strSQL)
                        If (Not strDoorEventList Is Nothing) Then
                            ' lDoor restarts for each floor so it matches the index of the door
                            ' node just added under that floor.
                            lDoor = 0
                            While strDoorEventList.Read()
                                tvwDoorList.Nodes(0).Nodes(lArea).Nodes(lFloor).Nodes.Add(strDoorEventList("DoorName").ToString)
                                lDeviceEvent = 0
                                ' The three groups are added in a fixed order.
                                ' LoadTreeReaderInputOutputList and tvwDoorList_AfterSelect
                                ' address them as Nodes(0), Nodes(1) and Nodes(2).
                                tvwDoorList.Nodes(0).Nodes(lArea).Nodes(lFloor).Nodes(lDoor).Nodes.Add(cit0013)
                                tvwDoorList.Nodes(0).Nodes(lArea).Nodes(lFloor).Nodes(lDoor).Nodes.Add(itm0033)
                                tvwDoorList.Nodes(0).Nodes(lArea).Nodes(lFloor).Nodes(lDoor).Nodes.Add(itm0032)
                                lDoor = lDoor + 1
                            End While
                            strDoorEventList.Close()
                        End If
                        lFloor = lFloor + 1
                    End While
                    ' lArea is increased only after the area's floors are done, so it points at
                    ' the next area node that will be added.
                    lArea = lArea + 1
                    strSearchFloorList.Close()
                End While
                strSearchAreaList.Close()
            End If
            ' The input root is added second, so it has index 1. lArea is reset because area
            ' indexes start again under this root.
            tvwDoorList.Nodes.Add(cit0014)
            lArea = 0
            strSearchAreaList = DatabaseHelper.cmdExcuteReader("SELECT DISTINCT InputLocationArea  FROM System_Device_Input ORDER BY InputLocationArea")
            If (Not strSearchAreaList Is Nothing) Then
                While strSearchAreaList.Read()
                    tvwDoorList.Nodes(1).Nodes.Add(strSearchAreaList("InputLocationArea").ToString)
                    strSearchFloorList = DatabaseHelper.cmdExcuteReader("SELECT DISTINCT InputLocationFloor FROM System_Device_Input WHERE InputLocationArea = N'" & EscapeSql(strSearchAreaList("InputLocationArea").ToString) & "' ORDER BY InputLocationFloor")
                    lFloor = 0
                    While strSearchFloorList.Read()
                        tvwDoorList.Nodes(1).Nodes(lArea).Nodes.Add(strSearchFloorList("InputLocationFloor").ToString)
                        ' Input leaves sit directly under their floor, with no child groups. A
                        ' leaf's path is root\area\floor\input, which has four segments.
                        strSQL = "SELECT * FROM System_Device_Input WHERE InputLocationArea = N'" & EscapeSql(strSearchAreaList("InputLocationArea").ToString) & "'" & " AND InputLocationFloor = N'" & EscapeSql(strSearchFloorList("InputLocationFloor").ToString) & "' ORDER BY InputName"
                        strFloorEventList = DatabaseHelper.cmdExcuteReader(strSQL)
                        If (Not strFloorEventList Is Nothing) Then
                            While strFloorEventList.Read()
                                tvwDoorList.Nodes(1).Nodes(lArea).Nodes(lFloor).Nodes.Add(strFloorEventList("InputName").ToString)
                            End While
                            strFloorEventList.Close()
                        End If
                        lFloor = lFloor + 1
                    End While
                    lArea = lArea + 1
                    strSearchFloorList.Close()
                End While
                strSearchAreaList.Close()
            End If
            tvwDoorList.EndUpdate()
        Finally
            If Not (waitDialog Is Nothing) Then
                waitDialog.Dispose()
                waitDialog = Nothing
            End If
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Refills the groups under an expanded door. Only level-3 nodes are handled: root(0) &gt;
    ''' area(1) &gt; floor(2) &gt; door(3). Input leaves at that depth have no children and so
    ''' cannot be expanded. Expanding the group nodes themselves (level 4 and deeper) does nothing
    ''' here.
    ''' </summary>
    Private Sub LoadTreeReaderInputOutputList(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        Dim strDeviceDoor As OleDbDataReader
        Dim strDeviceItem As OleDbDataReader
        Dim lCount As Integer = 0
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If (e.Node.Level = 3) Then
            Dim lStartRoot As Integer = e.Node.Parent.Parent.Parent.Index
            Dim lStartArea As Integer = e.Node.Parent.Parent.Index
            Dim lStartFloor As Integer = e.Node.Parent.Index
            Dim lStartDoor As Integer = e.Node.Index
            Dim strSQL As String
            Dim strArea As String = e.Node.Parent.Parent.Text
            Dim strFloor As String = e.Node.Parent.Text
            Dim strDoor As String = e.Node.Text
            ' Door rows are matched by DoorName together with the area and floor of the node.
            strSQL = "SELECT * FROM System_Device_Door WHERE DoorName = N'" & EscapeSql(strDoor) & "'" & " AND DoorLocationArea = N'" & EscapeSql(strArea) & "' AND DoorLocationFloor = N'" & EscapeSql(strFloor) & "'"
            ' Every matching door row is processed, and its entry and exit readers are appended to
            ' the same reader group.
            strDeviceDoor = DatabaseHelper.cmdExcuteReader(strSQL)
            If (Not strDeviceDoor Is Nothing) Then
                Dim strReaderName As String
                Dim strInputName As String

                ' The reader group is emptied once, before the loop, so expanding again replaces
                ' the entries instead of duplicating them. This is also why lCount starts at 0.
                e.Node.Nodes(0).Nodes.Clear()
                While strDeviceDoor.Read()
                    ' The entry reader is found by the door's DeviceID together with its
                    ' DoorEntryReader value used as ReaderID. If no reader row matches, nothing is
                    ' added and lCount stays the same.
                    strSQL = "SELECT ReaderName FROM System_Device_Reader WHERE DeviceID = N'" & EscapeSql(strDeviceDoor("DeviceID").ToString) & "' AND ReaderID = N'" & EscapeSql(strDeviceDoor("DoorEntryReader").ToString()) & "'"
                    strDeviceItem = DatabaseHelper.cmdExcuteReader(strSQL)
                    If (Not strDeviceItem Is Nothing) Then
                        If strDeviceItem.Read Then
                            strReaderName = strDeviceItem("ReaderName").ToString()
                            ' The reader group is refilled in place: the entry label goes in at
                            ' index lCount and its reader name under it. lCount rises each time a
                            ' label is added, so the next label lands at the index it tracks.
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(0).Nodes.Add(itm0001 & " " & cit0013)
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(0).Nodes(lCount).Nodes.Add(strReaderName)
                            lCount = lCount + 1
                        End If
                        strDeviceItem.Close()
                    End If
                    ' The exit reader is looked up the same way through DoorExitReader and is
                    ' labelled with itm0002 instead of itm0001.
                    strSQL = "SELECT ReaderName FROM System_Device_Reader WHERE DeviceID = N'" & EscapeSql(strDeviceDoor("DeviceID").ToString) & "' AND ReaderID = N'" & EscapeSql(strDeviceDoor("DoorExitReader").ToString()) & "'"
                    strDeviceItem = DatabaseHelper.cmdExcuteReader(strSQL)
                    If (Not strDeviceItem Is Nothing) Then
                        If strDeviceItem.Read Then
                            strReaderName = strDeviceItem("ReaderName").ToString()
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(0).Nodes.Add(itm0002 & " " & cit0013)
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(0).Nodes(lCount).Nodes.Add(strReaderName)
                            lCount = lCount + 1
                        End If
                        strDeviceItem.Close()
                    End If
                    ' The exit-input group and the contact-input group are cleared before they are
                    ' filled from the current door row.
                    e.Node.Nodes(1).Nodes.Clear()
                    e.Node.Nodes(2).Nodes.Clear()
                    ' DoorExit is matched against InputID on the same device. If no input matches,
                    ' itm1003 is added instead, so the group is not left empty after the lookup.
                    strSQL = "SELECT InputName FROM System_Device_Input WHERE DeviceID = N'" & EscapeSql(strDeviceDoor("DeviceID").ToString) & "' AND InputID = N'" & EscapeSql(strDeviceDoor("DoorExit").ToString()) & "'"
                    strDeviceItem = DatabaseHelper.cmdExcuteReader(strSQL)
                    If (Not strDeviceItem Is Nothing) Then
                        If strDeviceItem.Read Then
                            strInputName = strDeviceItem("InputName").ToString()
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(1).Nodes.Add(strInputName)
                        Else
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(1).Nodes.Add(itm1003)
                        End If
                        strDeviceItem.Close()
                    End If
                    ' DoorContact fills group 2 using the same match-or-itm1003 rule.
                    strSQL = "SELECT InputName FROM System_Device_Input WHERE DeviceID = N'" & EscapeSql(strDeviceDoor("DeviceID").ToString) & "' AND InputID = N'" & EscapeSql(strDeviceDoor("DoorContact").ToString()) & "'"
                    strDeviceItem = DatabaseHelper.cmdExcuteReader(strSQL)
                    If (Not strDeviceItem Is Nothing) Then
                        If strDeviceItem.Read Then
                            strInputName = strDeviceItem("InputName").ToString()
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(2).Nodes.Add(strInputName)
                        Else
                            tvwDoorList.Nodes(0).Nodes(lStartArea).Nodes(lStartFloor).Nodes(lStartDoor).Nodes(2).Nodes.Add(itm1003)
                        End If
                        strDeviceItem.Close()
                    End If
                End While
                strDeviceDoor.Close()
                ' The door's rebuilt subtree is shown fully expanded. Any expand events this
                ' raises for child groups fail the level-3 check and do nothing.
                e.Node.ExpandAll()
            End If
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Refreshes the controller tab items and then shows the device row whose DeviceName matches.
    ''' If several rows match, the last one read wins. If none match, the fields keep their previous
    ''' text. After that, the first system event row is selected.
    ''' </summary>
    Private Sub DisplaySelectedDeviceData(ByVal strDeviceName As String)
        Dim rd As OleDbDataReader
        Dim strSQL As String

        LoadControllerTabItemList()
        strSQL = "SELECT * FROM System_Device WHERE DeviceName = N'" & EscapeSql(strDeviceName) & "'"
        rd = DatabaseHelper.cmdExcuteReader(strSQL)
        If (Not rd Is Nothing) Then
            While rd.Read()
                cbeCoBoardType.Text = Trim(rd("DeviceType").ToString())
                teCoBoardName.Text = Trim(rd("DeviceName").ToString())
            End While
            rd.Close()
        End If

        gvSystemEventType.SelectRow(0)
    End Sub

    ''' <summary>
    ''' The reader is found by ReaderName alone, across all devices. If several rows share that
    ''' name, the last row read fills cbeReaderID and teReaderName.
    ''' </summary>
    Private Sub DisplaySelectedReaderData(ByVal strReaderName As String)
        Dim rd As OleDbDataReader
        Dim strSQL As String
        Dim strDeviceID As String = ""

        strSQL = "SELECT * FROM System_Device_Reader WHERE ReaderName = N'" & EscapeSql(strReaderName) & "'"
        rd = DatabaseHelper.cmdExcuteReader(strSQL)
        If (Not rd Is Nothing) Then
            While rd.Read()
                strDeviceID = Trim(rd("DeviceID").ToString())
                cbeReaderID.Text = Trim(rd("ReaderID").ToString())
                teReaderName.Text = Trim(rd("ReaderName").ToString())
            End While
            rd.Close()

            ' The first reader event row is selected only when the query returned a reader.
            gvReaderEventType.SelectRow(0)
        End If
    End Sub

    ''' <summary>
    ''' Loads an input row into the input tab and also sets the shared m_DeviceID, m_InputID and
    ''' m_InputName fields from that row.
    ''' </summary>
    Private Sub DisplaySelectedInputData(ByVal strInputName As String)
        Dim strSQL As String
        Dim rd As OleDbDataReader
        Dim strInputStatusType As String

        strSQL = "SELECT * FROM System_Device_Input WHERE InputName = N'" & EscapeSql(strInputName) & "'"
        rd = DatabaseHelper.cmdExcuteReader(strSQL)
        If (Not rd Is Nothing) Then
            While rd.Read()
                m_DeviceID = Trim(rd("DeviceID").ToString())
                m_InputID = Trim(rd("InputID").ToString())
                m_InputName = strInputName
                cbeInputID.Text = m_InputID
                teInputName.Text = m_InputName
                ' The stored InputType is used directly as the combo box index, so it must be a
                ' whole number within cbeInType's item range.
                cbeInType.SelectedIndex = CInt(Trim(rd("InputType").ToString()))
                strInputStatusType = CStr(rd("InputStatusType"))
                ' An InputStatusType of "0" gives eight event types, taken from itmie4(0) to
                ' itmie4(7) with ids "0" to "7". Any other value gives only the first two, with
                ' ids "0" and "1". Each branch replaces the grid's data source and hides the id
                ' column.
                If strInputStatusType = "0" Then
                    Dim lCount As Integer
                    arInputEventList = New ArrayList
                    For lCount = 0 To 7
                        arInputEventList.Add(New EventType(CStr(lCount), itmie4(lCount)))
                    Next

                    grdInputEventType.DataSource = arInputEventList
                    gvInputEventType.Columns(0).Visible = False
                Else
                    Dim lCount As Integer
                    arInputEventList = New ArrayList
                    For lCount = 0 To 1
                        arInputEventList.Add(New EventType(CStr(lCount), itmie4(lCount)))
                    Next
                    grdInputEventType.DataSource = arInputEventList
                    gvInputEventType.Columns(0).Visible = False
                End If

            End While
            rd.Close()
        End If

        gvInputEventType.SelectRow(0)
    End Sub

    ''' <summary>
    ''' The node's FullPath is split on the backslash separator. One segment means a device node was
    ''' picked. Two segments (a group node) are ignored. Three segments mean a leaf under a group,
    ''' and the parent's index tells which: 0 is the reader group and 1 is the input group. A name
    ''' that itself contains a backslash adds segments and changes this count.
    ''' </summary>
    Private Sub tvwDeviceList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwDeviceList.AfterSelect
        Dim strPath As String = tvwDeviceList.SelectedNode.FullPath.ToString
        Dim arr() As String

        arr = strPath.Split("\"c)
        LayoutControlGroup.BeginUpdate()
        If arr.Count = 1 Then
            m_bDeviceNew = False
            ' m_DeviceID and m_DeviceName are set before the enable and display calls, and the
            ' reader or input branch below passes m_DeviceID to getID.
            m_DeviceID = CommonFunctions.getID("", arr(0).ToString, "Device")
            m_DeviceName = arr(0).ToString

            ControllerInputEnable()
            DisplaySelectedDeviceData(arr(0).ToString)

            ' The grid click handlers are called directly with Nothing arguments so the event
            ' details refresh as if the user had clicked the current row.
            gvSystemEventType_Click(Nothing, Nothing)
            tabGrpDevices.SelectedTabPageIndex = 0

        ElseIf arr.Count = 3 Then
            m_bDeviceNew = False
            m_DeviceID = CommonFunctions.getID("", arr(0).ToString, "Device")
            m_DeviceName = arr(0).ToString

            LoadControllerTabItemList()
            ControllerInputEnable()
            DisplaySelectedDeviceData(arr(0).ToString)

            gvSystemEventType_Click(Nothing, Nothing)
            ' Parent index 0 is the cit0013 reader group built by LoadDeviceList, so arr(2) is a
            ' reader name here.
            If tvwDeviceList.SelectedNode.Parent.Index.ToString = "0" Then
                m_ReaderID = CommonFunctions.getID(m_DeviceID, arr(2).ToString, "Reader")
                m_ReaderName = arr(2).ToString
                LoadReaderTabItemList()
                ReaderInputEnable()
                DisplaySelectedReaderData(arr(2).ToString)
                gvReaderEventType_Click(Nothing, Nothing)
                tabGrpDevices.SelectedTabPageIndex = 1

            ElseIf tvwDeviceList.SelectedNode.Parent.Index.ToString = "1" Then
                m_InputID = CommonFunctions.getID(m_DeviceID, arr(2).ToString, "Input")
                m_InputName = arr(2).ToString
                LoadInputDeviceTabItemList()
                InputDeviceInputEnable()
                DisplaySelectedInputData(arr(2).ToString)
                gvInputEventType_Click(Nothing, Nothing)

                tabGrpDevices.SelectedTabPageIndex = 2
            End If

        End If
        LayoutControlGroup.EndUpdate()
    End Sub

    ''' <summary>
    ''' Door children are loaded only when a node is expanded, not when the tree is built.
    ''' </summary>
    Private Sub tvwDoorList_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwDoorList.AfterExpand
        LoadTreeReaderInputOutputList(e)
    End Sub

    ''' <summary>
    ''' Picks an item from the location tree by path depth. Four segments with root index 1 is an
    ''' input leaf. Six segments with parent index 1 or 2 is an exit or contact input under a door.
    ''' Seven segments is a reader name under an entry or exit label. Door nodes, group nodes and
    ''' the labels themselves change nothing.
    ''' </summary>
    Private Sub tvwDoorList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwDoorList.AfterSelect
        Dim strPath As String = tvwDoorList.SelectedNode.FullPath.ToString
        Dim arr() As String

        arr = strPath.Split("\"c)
        If arr.Count = 4 Then
            ' Four-segment paths also occur for door nodes under root 0, so the root index is
            ' checked to keep only input leaves.
            Dim i As Integer = tvwDoorList.SelectedNode.Parent.Parent.Parent.Index
            If i.ToString = "1" Then
                LoadInputDeviceTabItemList()
                InputDeviceInputEnable()
                ' DisplaySelectedInputData sets m_DeviceID and m_InputID from the input row. The
                ' next lines then replace them with the values from CommonFunctions.
                DisplaySelectedInputData(arr(3).ToString)
                m_DeviceID = CommonFunctions.getDeviceID(arr(3).ToString, "Input")
                m_InputID = CommonFunctions.getID(m_DeviceID, arr(3).ToString, "Input")
                m_InputName = arr(3).ToString
                tabGrpDevices.SelectedTabPageIndex = 2
                gvInputEventType_Click(Nothing, Nothing)

                ' After the input tab, the controller tab is loaded for the input's device. Its
                ' name comes from m_DeviceID, so this must follow the getDeviceID call.
                LoadControllerTabItemList()
                ControllerInputEnable()
                m_bDeviceNew = False
                m_DeviceName = CommonFunctions.getName(m_DeviceID, "", "Device")
                DisplaySelectedDeviceData(m_DeviceName)
            End If
        ElseIf arr.Count = 6 Then
            ' At six segments the path is root\area\floor\door\group\leaf. Group 1 holds the exit
            ' input and group 2 the contact input. Labels under group 0 are excluded here.
            Dim i As Integer = tvwDoorList.SelectedNode.Parent.Index
            If i.ToString = "1" Or tvwDoorList.SelectedNode.Parent.Index.ToString = "2" Then
                LoadInputDeviceTabItemList()
                InputDeviceInputEnable()
                DisplaySelectedInputData(arr(5).ToString)
                m_DeviceID = CommonFunctions.getDeviceID(arr(5).ToString, "Input")
                m_InputID = CommonFunctions.getID(m_DeviceID, arr(5).ToString, "Input")
                m_InputName = arr(5).ToString
                tabGrpDevices.SelectedTabPageIndex = 2
                gvInputEventType_Click(Nothing, Nothing)

                LoadControllerTabItemList()
                ControllerInputEnable()
                m_bDeviceNew = False
                m_DeviceName = CommonFunctions.getName(m_DeviceID, "", "Device")
                DisplaySelectedDeviceData(m_DeviceName)
            End If

        ElseIf arr.Count = 7 Then
            LoadReaderTabItemList()
            ReaderInputEnable()
            DisplaySelectedReaderData(arr(6).ToString)
            m_DeviceID = CommonFunctions.getDeviceID(arr(6).ToString, "Reader")
            m_ReaderID = CommonFunctions.getID(m_DeviceID, arr(6).ToString, "Reader")
            m_ReaderName = arr(6).ToString
            tabGrpDevices.SelectedTabPageIndex = 1
            gvReaderEventType_Click(Nothing, Nothing)

            LoadControllerTabItemList()
            ControllerInputEnable()
            m_bDeviceNew = False
            m_DeviceName = CommonFunctions.getName(m_DeviceID, "", "Device")
            DisplaySelectedDeviceData(m_DeviceName)
        End If
    End Sub

    ''' <summary>
    ''' Sends RSTART to the device and then queues its upload records through
    ''' CommunicationFunctions. First it queues one IOD0 call per distinct event triple, then one
    ''' ITO0 call per distinct input status and ID. Each batch is followed by an FLW0 call that
    ''' names the batch code.
    ''' </summary>
    Private Sub UploadDataToDevice(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strDeviceIPAddress As String)
        Dim strSQL As String = ""
        Dim rd As OleDbDataReader
        Dim cmdInput As OleDbDataReader
        Dim localIP As IPHostEntry
        Dim strEventID As String
        Dim strEventNo As String
        Dim strEventType As String

        Dim strInputStatusType As String
        Dim strInputID As String

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The first IPv4 address of this host is taken as the local address. IPv6 entries are
        ' skipped. If the host has no IPv4 address, m_LocalIPAddress keeps its earlier value.
        localIP = Dns.GetHostEntry(Dns.GetHostName())
        For i As Integer = 0 To localIP.AddressList.Length - 1
            If localIP.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                m_LocalIPAddress = localIP.AddressList(i).ToString()
                Exit For
            End If
        Next

        ' RSTART is sent before anything is queued.
        CommunicationFunctions.CommunicationModuleControl(m_LocalIPAddress, strDeviceIPAddress, "RSTART", strSystemWorkID, strDeviceID)

        ' DISTINCT over EventType, EventID and EventNo queues each combination once. The ORDER BY
        ' sorts the IOD0 records by type, then ID, then number.
        strSQL = "SELECT DISTINCT EventType, EventID, EventNo FROM System_Device_Event_Local_Output_Time"
        strSQL = strSQL & " WHERE SystemWorkID = N'" & EscapeSql(strSystemWorkID) & "' AND DeviceID = N'" & EscapeSql(strDeviceID) & "'"
        strSQL = strSQL & " ORDER BY EventType, EventID, EventNo"
        rd = DatabaseHelper.cmdExcuteReader(strSQL)

        While rd.Read()
            strEventType = rd("EventType").ToString()
            strEventID = rd("EventID").ToString()
            strEventNo = rd("EventNo").ToString()
            CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "IOD0", strEventType, strEventID, strEventNo, "", "", "", "SW")
        End While
        rd.Close()
        ' This FLW0 call passes "IOD0" as its second code. It is made after the event loop, even
        ' when the loop found no rows.
        CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "FLW0", "IOD0", "", "", "", "", "", "SW")


        ' Input records follow the same pattern: one ITO0 call per distinct InputStatusType and
        ' InputID pair for this work ID and device, sorted by status type and then ID.
        strSQL = "SELECT DISTINCT InputStatusType, InputID FROM System_Device_Input"
        strSQL = strSQL & " WHERE SystemWorkID = N'" & EscapeSql(strSystemWorkID) & "' AND DeviceID = N'" & EscapeSql(strDeviceID) & "'"
        strSQL = strSQL & " ORDER BY InputStatusType, InputID"
        cmdInput = DatabaseHelper.cmdExcuteReader(strSQL)
        While cmdInput.Read()
            strInputStatusType = cmdInput("InputStatusType").ToString()
            strInputID = cmdInput("InputID").ToString()
            CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "ITO0", strInputStatusType, strInputID, "", "", "", "", "SW")
        End While
        cmdInput.Close()
        ' The closing FLW0 call for the ITO0 batch comes last. The cursor is reset only after it
        ' returns.
        CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "FLW0", "ITO0", "", "", "", "", "", "SW")
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

End Class
