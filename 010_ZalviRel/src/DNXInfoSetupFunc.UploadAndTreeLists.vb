' Builds five tree views on the setup form from the database, and queues one device's event and
' input setup for upload. The upload routine finds a local IPv4 address and signals the
' communication module. It then queues its records through InsertUploadDataToDevice in this order:
' a CTR4 clock record, one IOD0 record per distinct event, one ITO0 record per distinct input,
' with each batch closed by a FLW0 record naming that batch's tag. Each tree loader clears its
' tree and reads group rows with one reader. While that reader is still open, it runs a second
' query per group and adds that group's child nodes. The loaders keep an index equal to the number
' of root nodes added so far, so Nodes(index) always addresses the root just added; any change
' that adds or skips a root must move that index with it.
Imports System.Data.OleDb
Imports CyteTecon
Imports CyteTecon.CommunicationFunctions
Imports CyteTecon.DatabaseHelper

Imports System.Net
Imports System.Net.Sockets

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Last local IPv4 address found by UploadInputEventOPDataToDevice; it is the source address
    ''' for every record that method queues.
    ''' </summary>
    ''' <summary>
    ''' Text of the three fixed child nodes added under every global arm/disarm group.
    ''' </summary>
    ''' <summary>
    ''' Labels shown before a global anti-passback partner: itm2151 for "P" entries, itm2152 for the
    ''' rest.
    ''' </summary>

    Private Sub UploadInputEventOPDataToDevice(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strDeviceIPAddress As String)
        Dim strSelectSQL As String = ""

        Dim EventType As String
        Dim EventID As String
        Dim EventNo As String
        Dim InputStatusType As String
        Dim InputID As String

        Dim oDataReader As OleDbDataReader

        Dim ipHost As IPHostEntry
        Dim i As Integer

        Dim strCurrentDate As String
        Dim strCurrentTime As String
        Dim strCurrentDOW As String

        Cursor.Current = Cursors.WaitCursor

        ' Only the first InterNetwork (IPv4) entry in the host's address list is taken, and IPv6
        ' entries are skipped. If the list holds no IPv4 address, m_LocalIPAddress keeps whatever
        ' value it had before this call, and that value is still used as the source address below.
        ipHost = Dns.GetHostEntry(Dns.GetHostName())

        For i = 0 To ipHost.AddressList.Length - 1
            If ipHost.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                m_LocalIPAddress = ipHost.AddressList(i).ToString()
                Exit For
            End If
        Next i

        ' RSTART goes to the communication module before any record is queued. The local address
        ' found above is the source and the device address is the target.
        CommunicationModuleControl(m_LocalIPAddress, strDeviceIPAddress, "RSTART", strSystemWorkID, strDeviceID)

        ' Date, time and weekday are read from the clock here and queued as a CTR4 record ahead of
        ' all other data. The date is eight digits and the time is six digits in 24-hour form.
        ' Weekday with Sunday as first day returns 1 to 7, so subtracting 1 gives 0 for Sunday
        ' through 6 for Saturday; a Wednesday gives 4 - 1 = 3. The integer lands in a String by
        ' implicit conversion, so "3" is what gets queued.
        strCurrentDate = Format(Date.Now, "yyyyMMdd")
        strCurrentTime = Format(Date.Now, "HHmmss")
        strCurrentDOW = Weekday(Date.Now, FirstDayOfWeek.Sunday) - 1

        InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, _
           "CTR4", _
             strCurrentDate, _
             strCurrentTime, _
             strCurrentDOW, _
             "", "", "", "SW")

        ' DISTINCT collapses rows that repeat the same event type, ID and number, so each
        ' combination yields one IOD0 record. Single quotes in the IDs are doubled before they go
        ' into the N'' literals, so an ID A'1 is sent to the database as A''1.
        strSelectSQL = "SELECT DISTINCT EventType, EventID, EventNo FROM System_Device_Event_Local_Output_Time"
        strSelectSQL &= " WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        strSelectSQL &= " ORDER BY EventType, EventID, EventNo"
        oDataReader = cmdExcuteReader(strSelectSQL)

        ' Each row becomes an IOD0 record whose first three data fields are event type, event ID
        ' and event number. The remaining fields stay empty, and every record queued by this
        ' method ends with "SW".
        Do While (oDataReader.Read() = True)
            EventType = oDataReader("EventType").ToString
            EventID = oDataReader("EventID").ToString
            EventNo = oDataReader("EventNo").ToString()

            InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "IOD0", EventType, EventID, EventNo, "", "", "", "SW")
        Loop

        oDataReader.Close()

        ' This FLW0 record carries "IOD0" as its first data field and closes the event batch. It
        ' is queued even when the query returned no rows, so a device with no events still gets
        ' the marker.
        InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "FLW0", "IOD0", "", "", "", "", "", "SW")

        ' Inputs follow the same pattern as events. Each distinct input status type and input ID,
        ' ordered by both, becomes one ITO0 record with those two values as its first data fields.
        strSelectSQL = "SELECT DISTINCT InputStatusType, InputID FROM System_Device_Input"
        strSelectSQL &= " WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        strSelectSQL &= " ORDER BY InputStatusType, InputID"

        oDataReader = cmdExcuteReader(strSelectSQL)

        Do While (oDataReader.Read() = True)
            InputStatusType = oDataReader("InputStatusType").ToString()
            InputID = oDataReader("InputID").ToString()

            InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "ITO0", InputStatusType, InputID, "", "", "", "", "SW")
        Loop

        oDataReader.Close()

        ' The FLW0 record naming ITO0 is the last record queued, and the cursor is restored only
        ' after it.
        InsertUploadDataToDevice(strSystemWorkID, strDeviceID, m_LocalIPAddress, strDeviceIPAddress, "FLW0", "ITO0", "", "", "", "", "", "SW")

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub UploadGlobalAntipassbackToDevice(ByVal paSystemWorkID As String, _
                                                 ByVal paDeviceID As String, _
                                                 ByVal paDeviceIPAddress As String)

    End Sub

    ''' <summary>
    ''' Rebuilds the fire door lock tree. Each fire alarm door group gets one root node, and each
    ''' output listed for that group gets a child under it.
    ''' </summary>
    Private Sub LoadFireDoorLockGroupTreeList()
        Dim strSelectSQL As String
        ' ii starts at 0 by the Integer default and is raised once per outer row, so it always
        ' equals the number of roots already added.
        Dim ii As Integer
        Dim strFireArmDoorGroupCode As String
        Dim strFireArmDoorGroupName As String
        Dim strInputName As String

        Dim oDataReader As OleDbDataReader
        Dim oDataReader1 As OleDbDataReader

        ' BeginUpdate on the layout group and on the tree holds back repainting while nodes are
        ' cleared and re-added. Each call is paired with an EndUpdate near the end of the method,
        ' and the pairs must stay matched.
        LayoutControlGroup.BeginUpdate()
        tvwFuFireDoorLockGroupList.BeginUpdate()

        tvwFuFireDoorLockGroupList.Nodes.Clear()

        ' The LEFT OUTER JOIN keeps groups whose input has no row in System_Device_Input. Their
        ' InputName is null, and ToString on it yields an empty string, so the root reads "code ::
        ' name :: " with nothing after the last separator.
        strSelectSQL = "SELECT                Fire_Alarm_Door_Group_Code.FireAlarmCode, Fire_Alarm_Door_Group_Code.FireAlarmName, System_Device_Input.InputName"
        strSelectSQL &= " FROM Fire_Alarm_Door_Group_Code LEFT OUTER JOIN"
        strSelectSQL &= "             System_Device_Input ON Fire_Alarm_Door_Group_Code.SystemWorkID = System_Device_Input.SystemWorkID AND "
        strSelectSQL &= "             Fire_Alarm_Door_Group_Code.DeviceID = System_Device_Input.DeviceID And Fire_Alarm_Door_Group_Code.InputID = System_Device_Input.InputID And"
        strSelectSQL &= "             Fire_Alarm_Door_Group_Code.InputStatusType = System_Device_Input.InputStatusType"

        strSelectSQL &= " ORDER BY Fire_Alarm_Door_Group_Code.FireAlarmCode"

        oDataReader = cmdExcuteReader(strSelectSQL)

        Cursor.Current = Cursors.WaitCursor

        If (oDataReader.HasRows = True) Then
            Do While (oDataReader.Read() = True)
                strFireArmDoorGroupCode = oDataReader("FireAlarmCode").ToString
                strFireArmDoorGroupName = oDataReader("FireAlarmName").ToString
                strInputName = oDataReader("InputName").ToString

                tvwFuFireDoorLockGroupList.Nodes.Add(oDataReader("FireAlarmCode").ToString & " :: " & oDataReader("FireAlarmName").ToString & " :: " & oDataReader("InputName").ToString)

                ' The child query runs while the outer reader is still open and is filtered only
                ' by the group code. Its INNER JOIN drops list entries with no matching row in
                ' System_Device_Output, and children sort by output name.
                strSelectSQL = "SELECT        Fire_Alarm_Door_Group_List.FireAlarmCode, Fire_Alarm_Door_Group_List.SystemWorkID, Fire_Alarm_Door_Group_List.DeviceID, Fire_Alarm_Door_Group_List.OutputID, "
                strSelectSQL &= "     System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor"
                strSelectSQL &= " FROM Fire_Alarm_Door_Group_List INNER JOIN"
                strSelectSQL &= "     System_Device_Output ON Fire_Alarm_Door_Group_List.SystemWorkID = System_Device_Output.SystemWorkID AND "
                strSelectSQL &= "     Fire_Alarm_Door_Group_List.DeviceID = System_Device_Output.DeviceID And Fire_Alarm_Door_Group_List.OutputID = System_Device_Output.OutputID"
                strSelectSQL &= " WHERE Fire_Alarm_Door_Group_List.FireAlarmCode = N'" & Replace(strFireArmDoorGroupCode, "'", "''") & "'"
                strSelectSQL &= " ORDER BY OutputName"
                oDataReader1 = cmdExcuteReader(strSelectSQL)

                If (oDataReader1.HasRows = True) Then
                    Do While (oDataReader1.Read() = True)
                        ' Nodes(ii) is the root added for the current row, because ii counts the
                        ' roots added before it. Child text is output name - area - floor.
                        tvwFuFireDoorLockGroupList.Nodes(ii).Nodes.Add(oDataReader1("OutputName").ToString & " - " & oDataReader1("OutputLocationArea").ToString & " - " & oDataReader1("OutputLocationFloor").ToString)
                    Loop
                End If

                oDataReader1.Close()

                ' ii advances for every group row, since each row added a root even when it got no
                ' children.
                ii = ii + 1
            Loop
        End If

        oDataReader.Close()

        tvwFuFireDoorLockGroupList.EndUpdate()
        LayoutControlGroup.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Follows the same structure as the fire door lock loader, applied to input-to-output relation
    ''' groups. The root text is group code :: group name :: input name, and the input name is empty
    ''' when the LEFT OUTER JOIN finds no matching input.
    ''' </summary>
    Private Sub LoadInputRelationOutputGroupTreeList()
        Dim strSelectSQL As String
        Dim ii As Integer
        Dim strInputRelationOutputGroupCode As String
        Dim strInputRelationOutputGroupName As String
        Dim strInputName As String

        Dim oDataReader As OleDbDataReader
        Dim oDataReader1 As OleDbDataReader

        LayoutControlGroup.BeginUpdate()
        tvwFuInputRelationOutputGroupList.BeginUpdate()

        tvwFuInputRelationOutputGroupList.Nodes.Clear()

        strSelectSQL = "SELECT                Input_Relation_Output_Group_Code.InputRelationOutputGroupCode, Input_Relation_Output_Group_Code.InputRelationOutputGroupName, System_Device_Input.InputName"
        strSelectSQL &= " FROM Input_Relation_Output_Group_Code LEFT OUTER JOIN"
        strSelectSQL &= "             System_Device_Input ON Input_Relation_Output_Group_Code.SystemWorkID = System_Device_Input.SystemWorkID AND "
        strSelectSQL &= "             Input_Relation_Output_Group_Code.DeviceID = System_Device_Input.DeviceID And Input_Relation_Output_Group_Code.InputID = System_Device_Input.InputID And"
        strSelectSQL &= "             Input_Relation_Output_Group_Code.InputStatusType = System_Device_Input.InputStatusType"

        strSelectSQL &= " ORDER BY Input_Relation_Output_Group_Code.InputRelationOutputGroupCode"

        oDataReader = cmdExcuteReader(strSelectSQL)

        Cursor.Current = Cursors.WaitCursor

        If (oDataReader.HasRows = True) Then
            Do While (oDataReader.Read() = True)
                strInputRelationOutputGroupCode = oDataReader("InputRelationOutputGroupCode").ToString
                strInputRelationOutputGroupName = oDataReader("InputRelationOutputGroupName").ToString
                strInputName = oDataReader("InputName").ToString

                tvwFuInputRelationOutputGroupList.Nodes.Add(oDataReader("InputRelationOutputGroupCode").ToString & " :: " & oDataReader("InputRelationOutputGroupName").ToString & " :: " & oDataReader("InputName").ToString)

                ' Children come from Input_Relation_Output_Group_List and are matched to outputs
                ' by work, device and output ID, filtered only by the group code. The INNER JOIN
                ' drops entries with no output row.
                strSelectSQL = "SELECT        Input_Relation_Output_Group_List.InputRelationOutputGroupCode, Input_Relation_Output_Group_List.SystemWorkID, Input_Relation_Output_Group_List.DeviceID, Input_Relation_Output_Group_List.OutputID, "
                strSelectSQL &= "     System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor"
                strSelectSQL &= " FROM Input_Relation_Output_Group_List INNER JOIN"
                strSelectSQL &= "     System_Device_Output ON Input_Relation_Output_Group_List.SystemWorkID = System_Device_Output.SystemWorkID AND "
                strSelectSQL &= "     Input_Relation_Output_Group_List.DeviceID = System_Device_Output.DeviceID And Input_Relation_Output_Group_List.OutputID = System_Device_Output.OutputID"
                strSelectSQL &= " WHERE Input_Relation_Output_Group_List.InputRelationOutputGroupCode = N'" & Replace(strInputRelationOutputGroupCode, "'", "''") & "'"
                strSelectSQL &= " ORDER BY OutputName"
                oDataReader1 = cmdExcuteReader(strSelectSQL)

                If (oDataReader1.HasRows = True) Then
                    Do While (oDataReader1.Read() = True)
                        tvwFuInputRelationOutputGroupList.Nodes(ii).Nodes.Add(oDataReader1("OutputName").ToString & " - " & oDataReader1("OutputLocationArea").ToString & " - " & oDataReader1("OutputLocationFloor").ToString)
                    Loop
                End If

                oDataReader1.Close()

                ' Every group row added exactly one root, so ii must move here to keep Nodes(ii)
                ' aligned with the next row.
                ii = ii + 1
            Loop
        End If

        oDataReader.Close()

        tvwFuInputRelationOutputGroupList.EndUpdate()
        LayoutControlGroup.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the global anti-passback tree. Each door and reader that has resolvable partner
    ''' entries gets one root, and each partner door and reader becomes a child labelled by its
    ''' APBPermitDeny value.
    ''' </summary>
    Private Sub LoadGlobalAntipassbackTreeList()
        Dim strSelectSQL As String
        ' iI counts roots actually added, not outer rows, because a door and reader can be skipped
        ' below.
        Dim iI As Integer

        Dim oDataReader As OleDbDataReader
        Dim oDataReader1 As OleDbDataReader

        LayoutControlGroup.BeginUpdate()
        tvwFuGAPBReaderList.BeginUpdate()

        tvwFuGAPBReaderList.Nodes.Clear()

        ' The outer query returns each work, device, door and reader combination present in
        ' System_Device_Global_AntiPassback once. Its order by door area, floor, door name and
        ' reader name becomes the order of the roots.
        strSelectSQL = "                  SELECT DISTINCT"
        strSelectSQL &= "     System_Device_Global_AntiPassback.SystemWorkID, System_Device_Global_AntiPassback.DeviceID, System_Device_Global_AntiPassback.DoorID, "
        strSelectSQL &= "     System_Device_Global_AntiPassback.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        strSelectSQL &= " FROM"
        strSelectSQL &= "     System_Device_Global_AntiPassback INNER JOIN"
        strSelectSQL &= "     System_Device_Door ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSelectSQL &= "     System_Device_Global_AntiPassback.DeviceID = System_Device_Door.DeviceID AND System_Device_Global_AntiPassback.DoorID = System_Device_Door.DoorID INNER JOIN"
        strSelectSQL &= "     System_Device_Reader ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Reader.SystemWorkID AND "
        strSelectSQL &= "     System_Device_Global_AntiPassback.DeviceID = System_Device_Reader.DeviceID And System_Device_Global_AntiPassback.ReaderID = System_Device_Reader.ReaderID"
        strSelectSQL &= " ORDER BY"
        strSelectSQL &= "     System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Door.DoorName, System_Device_Reader.ReaderName"

        oDataReader = cmdExcuteReader(strSelectSQL)

        Cursor.Current = Cursors.WaitCursor

        Do While (oDataReader.Read() = True)


            ' System_Device_Door and System_Device_Reader are joined a second time under the _1
            ' aliases, this time through the APB columns. That second join supplies the partner
            ' door and reader names and locations for each entry.
            strSelectSQL = "       SELECT System_Device_Global_AntiPassback.SystemWorkID, System_Device_Global_AntiPassback.DeviceID, System_Device_Global_AntiPassback.DoorID, System_Device_Global_AntiPassback.ReaderID, "
            strSelectSQL &= "     System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea,System_Device_Door.DoorLocationFloor, "
            strSelectSQL &= "     System_Device_Door_1.DoorName AS GAPBDoorName, System_Device_Reader_1.ReaderName AS GAPBReaderName, System_Device_Door_1.DoorLocationArea AS GAPBDoorLocationArea, System_Device_Door_1.DoorLocationFloor AS GAPBDoorLocationFloor, "
            strSelectSQL &= "     System_Device_Global_AntiPassback.APBPermitDeny"
            strSelectSQL &= " FROM System_Device_Global_AntiPassback INNER JOIN"
            strSelectSQL &= "     System_Device_Door ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Door.SystemWorkID AND "
            strSelectSQL &= "     System_Device_Global_AntiPassback.DeviceID = System_Device_Door.DeviceID AND System_Device_Global_AntiPassback.DoorID = System_Device_Door.DoorID INNER JOIN"
            strSelectSQL &= "     System_Device_Reader ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Reader.SystemWorkID AND "
            strSelectSQL &= "     System_Device_Global_AntiPassback.DeviceID = System_Device_Reader.DeviceID AND System_Device_Global_AntiPassback.ReaderID = System_Device_Reader.ReaderID INNER JOIN"
            strSelectSQL &= "     System_Device_Door AS System_Device_Door_1 ON System_Device_Global_AntiPassback.APBSystemWorkID = System_Device_Door_1.SystemWorkID AND "
            strSelectSQL &= "     System_Device_Global_AntiPassback.APBDeviceID = System_Device_Door_1.DeviceID AND System_Device_Global_AntiPassback.APBDoorID = System_Device_Door_1.DoorID INNER JOIN"
            strSelectSQL &= "     System_Device_Reader AS System_Device_Reader_1 ON System_Device_Global_AntiPassback.APBSystemWorkID = System_Device_Reader_1.SystemWorkID AND "
            strSelectSQL &= "     System_Device_Global_AntiPassback.APBDeviceID = System_Device_Reader_1.DeviceID AND System_Device_Global_AntiPassback.APBReaderID = System_Device_Reader_1.ReaderID"
            strSelectSQL &= " WHERE"
            ' Detail rows are matched on the outer row's work, device, door and reader IDs, so a
            ' reader elsewhere with the same name keeps its partner entries to its own node.
            strSelectSQL &= "     System_Device_Global_AntiPassback.SystemWorkID = ? AND System_Device_Global_AntiPassback.DeviceID = ? AND System_Device_Global_AntiPassback.DoorID = ? AND System_Device_Global_AntiPassback.ReaderID = ?"
            ' Children sort by APBPermitDeny descending first, which groups entries sharing a code
            ' before those whose code sorts lower. Within that, they sort by partner door name,
            ' reader name, area and floor.
            strSelectSQL &= " ORDER BY"
            strSelectSQL &= "      APBPermitDeny DESC, GAPBDoorName ASC, GAPBReaderName ASC, GAPBDoorLocationArea ASC, GAPBDoorLocationFloor ASC"
            ' OleDb binds ? placeholders by position, not by name. The four AddWithValue calls
            ' must therefore stay in the same order as the ? marks in the WHERE clause, and the @
            ' names play no part in matching.
            Dim cmd As New OleDbCommand(strSelectSQL, gDatabaseConnection)
            cmd.Parameters.AddWithValue("@SystemWorkID", oDataReader("SystemWorkID").ToString)
            cmd.Parameters.AddWithValue("@DeviceID", oDataReader("DeviceID").ToString)
            cmd.Parameters.AddWithValue("@DoorID", oDataReader("DoorID").ToString)
            cmd.Parameters.AddWithValue("@ReaderID", oDataReader("ReaderID").ToString)
            ' The detail reader runs on gDatabaseConnection while the outer reader on that
            ' connection is still open.
            oDataReader1 = cmd.ExecuteReader()

            ' A root is added only when the detail query returns rows. Because every join there is
            ' inner, a reader whose partner door or reader cannot be found gets no node, and iI
            ' stays unchanged so Nodes(iI) still points at the next root added.
            If (oDataReader1.HasRows = True) Then
                tvwFuGAPBReaderList.Nodes.Add(oDataReader("DoorName").ToString & " :: " & oDataReader("ReaderName").ToString & " :: " & oDataReader("DoorLocationArea").ToString & " :: " & oDataReader("DoorLocationFloor").ToString)
                Do While (oDataReader1.Read() = True)
                    ' Child text is "(label) door - reader - area - floor". itm2151 is chosen only
                    ' when APBPermitDeny is exactly "P", compared case-sensitively. Any other
                    ' value, including null, which ToString turns into an empty string, gets
                    ' itm2152.
                    tvwFuGAPBReaderList.Nodes(iI).Nodes.Add("(" & IIf(oDataReader1("APBPermitDeny").ToString = "P", itm2151, itm2152) & ") " & oDataReader1("GAPBDoorName").ToString & " - " & oDataReader1("GAPBReaderName").ToString & " - " & oDataReader1("GAPBDoorLocationArea").ToString & " - " & oDataReader1("GAPBDoorLocationFloor").ToString)
                Loop

                iI = iI + 1

            End If

            ' The detail reader is closed for every outer row, whether or not a root was added for
            ' it.
            oDataReader1.Close()
        Loop

        oDataReader.Close()

        tvwFuGAPBReaderList.EndUpdate()
        LayoutControlGroup.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Lists every global arm/disarm group by name with no DISTINCT, so two groups with the same
    ''' name become two separate roots. Unlike the other loaders, it wraps only the tree in
    ''' BeginUpdate/EndUpdate and does not touch LayoutControlGroup.
    ''' </summary>
    Private Sub LoadGlobalArmDisarmTreeList()
        Dim ii As Integer = 0

        Dim strSelectSQL As String
        Dim strGroupName As String
        Dim oDataReader As OleDbDataReader

        tvwFuGADAReaderList.BeginUpdate()
        tvwFuGADAReaderList.Nodes.Clear()

        strSelectSQL = "                  SELECT"
        strSelectSQL &= "     GlobalArmDisarmGroupIDX, GlobalArmDisarmGroupName"
        strSelectSQL &= " FROM"
        strSelectSQL &= "     System_Device_Global_ArmDisarm_Group"
        strSelectSQL &= " ORDER BY"
        strSelectSQL &= "     GlobalArmDisarmGroupName"

        oDataReader = cmdExcuteReader(strSelectSQL)

        Cursor.Current = Cursors.WaitCursor

        Do While (oDataReader.Read() = True)
            strGroupName = oDataReader("GlobalArmDisarmGroupName").ToString
            tvwFuGADAReaderList.Nodes.Add(oDataReader("GlobalArmDisarmGroupName").ToString)
            ' Nodes(ii) is the group root just added, since ii starts at 0 and rises by one per
            ' row. The three child nodes are added in the order cit0013, cit0014, cit0015.
            tvwFuGADAReaderList.Nodes(ii).Nodes.Add(cit0013)
            tvwFuGADAReaderList.Nodes(ii).Nodes.Add(cit0014)
            tvwFuGADAReaderList.Nodes(ii).Nodes.Add(cit0015)

            ii = ii + 1
        Loop

        oDataReader.Close()

        tvwFuGADAReaderList.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the output set-up tree. Each output group set-up code gets one root showing its
    ''' device's name, with one child per output in that group.
    ''' </summary>
    Private Sub LoadOutputSetUpTreeList()
        Dim strSelectSQL As String
        Dim iL As Integer

        Dim strOutputGroupSetUpSWdID As String
        Dim strOutputGroupSetUpDevID As String
        Dim strOutputGroupSetUpID As String
        Dim strOutputGroupSetUpName As String
        Dim strDeviceName As String

        Dim oDataReader As OleDbDataReader
        Dim oDataReader1 As OleDbDataReader

        LayoutControlGroup.BeginUpdate()
        tvwFuOutputSetUpList.BeginUpdate()

        tvwFuOutputSetUpList.Nodes.Clear()


        ' The INNER JOIN with System_Device hides set-up codes whose work and device ID match no
        ' device row. Roots sort by work ID, device ID and set-up ID, not by the device name shown
        ' first in their text.
        strSelectSQL = "SELECT        System_Device_Output_Group_Set_Up_Code.SystemWorkID, System_Device_Output_Group_Set_Up_Code.DeviceID, System_Device.DeviceName, "
        strSelectSQL &= "     System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpName"
        strSelectSQL &= " FROM  System_Device_Output_Group_Set_Up_Code INNER JOIN"
        strSelectSQL &= "             System_Device ON System_Device_Output_Group_Set_Up_Code.SystemWorkID = System_Device.SystemWorkID AND "
        strSelectSQL &= "             System_Device_Output_Group_Set_Up_Code.DeviceID = System_Device.DeviceID"


        strSelectSQL &= " ORDER BY System_Device_Output_Group_Set_Up_Code.SystemWorkID, System_Device_Output_Group_Set_Up_Code.DeviceID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID"

        oDataReader = cmdExcuteReader(strSelectSQL)

        Cursor.Current = Cursors.WaitCursor

        If (oDataReader.HasRows = True) Then
            Do While (oDataReader.Read() = True)
                strOutputGroupSetUpSWdID = oDataReader("SystemWorkID").ToString
                strOutputGroupSetUpDevID = oDataReader("DeviceID").ToString
                strOutputGroupSetUpID = oDataReader("OutputGroupSetUpID").ToString
                strOutputGroupSetUpName = oDataReader("OutputGroupSetUpName").ToString
                strDeviceName = oDataReader("DeviceName").ToString

                tvwFuOutputSetUpList.Nodes.Add(oDataReader("DeviceName").ToString & " :: " & oDataReader("OutputGroupSetUpID").ToString & " :: " & oDataReader("OutputGroupSetUpName").ToString)

                ' The INNER JOIN of System_Device_Output with the list is evaluated first, and
                ' that result is then RIGHT OUTER JOINed to the code table, so the code row is
                ' always kept. A group with no list entry that resolves to an output returns one
                ' row with null output columns, which shows up as a child whose text is only the
                ' two " - " separators.
                strSelectSQL = "SELECT        System_Device_Output_Group_Set_Up_Code.SystemWorkID, System_Device_Output_Group_Set_Up_Code.DeviceID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID, "
                strSelectSQL &= "     System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal, System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, "
                strSelectSQL &= "     System_Device_Output_Group_Set_Up_List.OutputSystemWorkID, System_Device_Output_Group_Set_Up_List.OutputDeviceID, System_Device_Output_Group_Set_Up_List.OutputID"
                strSelectSQL &= " FROM System_Device_Output INNER JOIN"
                ' List entries reach outputs through their own OutputSystemWorkID and
                ' OutputDeviceID columns. A child can therefore be an output on a different device
                ' from the one named in its root.
                strSelectSQL &= "     System_Device_Output_Group_Set_Up_List ON System_Device_Output.SystemWorkID = System_Device_Output_Group_Set_Up_List.OutputSystemWorkID AND "
                strSelectSQL &= "     System_Device_Output.DeviceID = System_Device_Output_Group_Set_Up_List.OutputDeviceID AND "
                strSelectSQL &= "     System_Device_Output.OutputID = System_Device_Output_Group_Set_Up_List.OutputID RIGHT OUTER JOIN"
                strSelectSQL &= "     System_Device_Output_Group_Set_Up_Code ON System_Device_Output_Group_Set_Up_List.OutputGroupSetUpID = System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID AND "
                strSelectSQL &= "     System_Device_Output_Group_Set_Up_List.SystemWorkID = System_Device_Output_Group_Set_Up_Code.SystemWorkID AND "
                strSelectSQL &= "     System_Device_Output_Group_Set_Up_List.DeviceID = System_Device_Output_Group_Set_Up_Code.DeviceID"
                strSelectSQL &= " WHERE System_Device_Output_Group_Set_Up_Code.SystemWorkID = N'" & Replace(strOutputGroupSetUpSWdID, "'", "''") & "' AND System_Device_Output_Group_Set_Up_Code.DeviceID = N'" & Replace(strOutputGroupSetUpDevID, "'", "''") & "' AND System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID = N'" & Replace(strOutputGroupSetUpID, "'", "''") & "'"

                ' Children sort by OutputGroupSetUpLocalGlobal descending, then by the output's
                ' work ID, device ID and output ID.
                strSelectSQL &= " ORDER BY System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal DESC, System_Device_Output_Group_Set_Up_List.OutputSystemWorkID, System_Device_Output_Group_Set_Up_List.OutputDeviceID, System_Device_Output_Group_Set_Up_List.OutputID"
                oDataReader1 = cmdExcuteReader(strSelectSQL)

                If (oDataReader1.HasRows = True) Then
                    Do While (oDataReader1.Read() = True)
                        tvwFuOutputSetUpList.Nodes(iL).Nodes.Add(oDataReader1("OutputName").ToString & " - " & oDataReader1("OutputLocationArea").ToString & " - " & oDataReader1("OutputLocationFloor").ToString)
                    Loop

                    oDataReader1.Close()
                End If

                ' iL advances once per code row, matching the single root each row adds, so
                ' Nodes(iL) stays on the current group.
                iL = iL + 1
            Loop
        End If

        oDataReader.Close()

        tvwFuOutputSetUpList.EndUpdate()
        LayoutControlGroup.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub
End Class
