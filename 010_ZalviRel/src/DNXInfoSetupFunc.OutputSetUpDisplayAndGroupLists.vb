' Loads output set-up and output group data from the database into the form's DevExpress grids.
' DisplayOutputSetUpOutputDeviceInGrid reads one set-up's local ('L') rows and then its global
' ('G') rows, turns each mode code into display text, and binds the results to two grids. For each
' row it reads, it calls SyncOutputListOfOutputSetUpList to drop that output from
' myOutputListOfOutputSetUp, which must already be filled. ClearOutputGroupItems empties the
' output group grids, lists and inputs and then reloads them, with SetReaderListOfOutputGroup
' supplying the reader list. Every query is built as text and run through
' DatabaseHelper.cmdExcuteReader on the shared connection.
Imports System.Data.OleDb
Imports System.Windows
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports System.Xml.XPath
Imports CyteTecon
Imports DevExpress.XtraGrid.Columns

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Display Output Set Up Item Group List"
    ''' <summary>
    ''' Fills the local and global grids for one output group set-up, identified by system, device
    ''' and set-up ID, and trims the output list grid as it goes. If the shared connection is closed
    ''' it returns early, either before anything changes or after only the local grid has been
    ''' refreshed.
    ''' </summary>
    Private Sub DisplayOutputSetUpOutputDeviceInGrid(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paOutputSetUpID As String)
        Dim mySQL As String = ""
        Dim reader As OleDbDataReader
        Dim mySampleBook As New ArrayList

        ' Output is inner-joined to the set-up list, so a list entry whose output is missing from
        ' System_Device_Output is not returned. The WHERE test on OutputGroupSetUpLocalGlobal also
        ' drops set-up code rows that have no list row.
        mySQL = "SELECT        System_Device_Output_Group_Set_Up_Code.SystemWorkID, System_Device_Output_Group_Set_Up_Code.DeviceID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpName,"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal, System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, "
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.OutputSystemWorkID, System_Device_Output_Group_Set_Up_List.OutputDeviceID, System_Device_Output_Group_Set_Up_List.OutputID,"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.OutputMode, System_Device_Output_Group_Set_Up_List.OutputONTime, System_Device_Output_Group_Set_Up_List.OutputOFFTime, System_Device_Output_Group_Set_Up_List.OutputOperationCount"
        mySQL = mySQL + " FROM System_Device_Output INNER JOIN"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List ON System_Device_Output.SystemWorkID = System_Device_Output_Group_Set_Up_List.OutputSystemWorkID AND "
        mySQL = mySQL + "     System_Device_Output.DeviceID = System_Device_Output_Group_Set_Up_List.OutputDeviceID AND "
        mySQL = mySQL + "     System_Device_Output.OutputID = System_Device_Output_Group_Set_Up_List.OutputID RIGHT OUTER JOIN"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_Code ON System_Device_Output_Group_Set_Up_List.OutputGroupSetUpID = System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID AND "
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.SystemWorkID = System_Device_Output_Group_Set_Up_Code.SystemWorkID AND "
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.DeviceID = System_Device_Output_Group_Set_Up_Code.DeviceID"
        ' Each argument has its single quotes doubled before it goes into an N'...' literal, so
        ' O'Neil becomes N'O''Neil'.
        mySQL = mySQL + " WHERE System_Device_Output_Group_Set_Up_Code.SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND System_Device_Output_Group_Set_Up_Code.DeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID = N'" + Replace(paOutputSetUpID, "'", "''") + "' AND"
        mySQL = mySQL + "                System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal = N'L'"
        mySQL = mySQL + " ORDER BY System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal, System_Device_Output_Group_Set_Up_List.OutputSystemWorkID, System_Device_Output_Group_Set_Up_List.OutputDeviceID, System_Device_Output_Group_Set_Up_List.OutputID"
        ' Nothing is queried or cleared while the shared connection is closed, so the grids keep
        ' whatever they showed before.
        If DatabaseHelper.gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If
        reader = DatabaseHelper.cmdExcuteReader(mySQL)
        ' The local list and grid are reset only when rows come back. With no 'L' rows, the
        ' previous local list stays bound and shown.
        If reader.HasRows = True Then

            myLocalOutputListOfOutputSetUp.Clear()
            ' The ArrayList raises no change notifications, so the grid is unbound here and bound
            ' again after the loop to make it pick up the rebuilt contents.
            grdFuOutputSetUpOutputListOfOutputSetUpLocal.DataSource = Nothing
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.RefreshData()
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.BestFitColumns()

            Dim pmMode As String = ""
            Dim pmONTime As String = ""
            Dim pmOFFTime As String = ""
            Dim pmCountTime As String = ""

            While (reader.Read = True)

                'Display Output Set Up Item

                txtFuOutputSetUpName.Text = reader("OutputGroupSetUpName").ToString
                ' DBNull.ToString returns an empty string, so a missing mode or time reads as ""
                ' rather than throwing.
                pmMode = reader("OutputMode").ToString
                pmONTime = reader("OutputONTime").ToString
                pmOFFTime = reader("OutputOFFTime").ToString
                pmCountTime = reader("OutputOperationCount").ToString

                ' Maps the stored mode code to display text. Only modes 1, 2, 8 and 9 show times,
                ' and mode 1 shows only the ON time. The value "65535" becomes itm1005; any other
                ' time gets the itm1002 suffix and the count gets itm1004. For example, mode "2"
                ' with ON "5", OFF "65535" and count "3" gives itm0063, "5"+itm1002, itm1005 and
                ' "3"+itm1004. A code matching no Case, such as "10", passes through with its raw
                ' values.
                Select Case pmMode
                    Case ""
                        pmMode = ""
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "0"
                        pmMode = itm0061
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "1"
                        pmMode = itm0062
                        ' The test compares text, so only the exact string "65535" selects
                        ' itm1005; both IIf branches are plain strings and are always evaluated.
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "2"
                        pmMode = itm0063
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = IIf(pmOFFTime = "65535", itm1005, pmOFFTime + itm1002)
                        pmCountTime = IIf(pmCountTime = "65535", itm1005, pmCountTime + itm1004)
                    Case "3"
                        pmMode = itm0064
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "4"
                        pmMode = itm0065
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "5"
                        pmMode = itm0066
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "6"
                        pmMode = itm0067
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "7"
                        pmMode = itm0068
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "8"
                        pmMode = itm0069
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = IIf(pmOFFTime = "65535", itm1005, pmOFFTime + itm1002)
                        pmCountTime = IIf(pmCountTime = "65535", itm1005, pmCountTime + itm1004)
                    Case "9"
                        pmMode = itm0070
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = IIf(pmOFFTime = "65535", itm1005, pmOFFTime + itm1002)
                        pmCountTime = IIf(pmCountTime = "65535", itm1005, pmCountTime + itm1004)
                End Select

                ' Constructor order is name, area, floor, then the formatted mode, ON time, OFF
                ' time and count. The sync call that follows removes the same name, area and floor
                ' from myOutputListOfOutputSetUp.
                myLocalOutputListOfOutputSetUp.Add(New OutputSetUpList(reader("OutputName").ToString, reader("OutputLocationArea").ToString, reader("OutputLocationFloor").ToString, pmMode, pmONTime, pmOFFTime, pmCountTime))
                ''Update Output List
                SyncOutputListOfOutputSetUpList(reader("OutputName").ToString, reader("OutputLocationArea").ToString, reader("OutputLocationFloor").ToString)
            End While

            ' Rebinding after the loop lets the grid show every row added. BestFitColumns then
            ' sizes the columns to the new content.
            grdFuOutputSetUpOutputListOfOutputSetUpLocal.DataSource = myLocalOutputListOfOutputSetUp
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.RefreshData()
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.BestFitColumns()

        End If
        ' The reader is closed even when it had no rows, before the second query reuses the shared
        ' connection.
        reader.Close()

        'Get Global Output Set Up

        mySQL = "SELECT        System_Device_Output_Group_Set_Up_Code.SystemWorkID, System_Device_Output_Group_Set_Up_Code.DeviceID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID, "
        ' Same query as the local pass except that OutputGroupSetUpName is not selected and the
        ' filter is 'G', so global rows never change the name text box.
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal, System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, "
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.OutputSystemWorkID, System_Device_Output_Group_Set_Up_List.OutputDeviceID, System_Device_Output_Group_Set_Up_List.OutputID,"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.OutputMode, System_Device_Output_Group_Set_Up_List.OutputONTime, System_Device_Output_Group_Set_Up_List.OutputOFFTime, System_Device_Output_Group_Set_Up_List.OutputOperationCount"
        mySQL = mySQL + " FROM System_Device_Output INNER JOIN"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List ON System_Device_Output.SystemWorkID = System_Device_Output_Group_Set_Up_List.OutputSystemWorkID AND "
        mySQL = mySQL + "     System_Device_Output.DeviceID = System_Device_Output_Group_Set_Up_List.OutputDeviceID AND "
        mySQL = mySQL + "     System_Device_Output.OutputID = System_Device_Output_Group_Set_Up_List.OutputID RIGHT OUTER JOIN"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_Code ON System_Device_Output_Group_Set_Up_List.OutputGroupSetUpID = System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID AND "
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.SystemWorkID = System_Device_Output_Group_Set_Up_Code.SystemWorkID AND "
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_List.DeviceID = System_Device_Output_Group_Set_Up_Code.DeviceID"
        mySQL = mySQL + " WHERE System_Device_Output_Group_Set_Up_Code.SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND System_Device_Output_Group_Set_Up_Code.DeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID = N'" + Replace(paOutputSetUpID, "'", "''") + "' AND"
        mySQL = mySQL + "                System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal = N'G'"
        mySQL = mySQL + " ORDER BY System_Device_Output_Group_Set_Up_List.OutputGroupSetUpLocalGlobal, System_Device_Output_Group_Set_Up_List.OutputSystemWorkID, System_Device_Output_Group_Set_Up_List.OutputDeviceID, System_Device_Output_Group_Set_Up_List.OutputID"
        ' If the connection closes between the two passes, the local grid is already refreshed but
        ' the global grid and the output list grid are left as they were.
        If DatabaseHelper.gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If
        ' Unlike the local pass, the global list is cleared and unbound before the query, so the
        ' global grid ends up empty when no 'G' rows exist.
        myGlobalOutputListOfOutputSetUp.Clear()
        grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = Nothing
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.BestFitColumns()
        reader = DatabaseHelper.cmdExcuteReader(mySQL)
        If reader.HasRows = True Then
            myGlobalOutputListOfOutputSetUp.Clear()
            Dim pmMode As String = ""
            Dim pmONTime As String = ""
            Dim pmOFFTime As String = ""
            Dim pmCountTime As String = ""
            ' Applies the same mode-to-text mapping as the local pass, and also removes each
            ' global output from the output list.
            While (reader.Read = True)

                'Display Global Output Set Up Item

                pmMode = reader("OutputMode").ToString
                pmONTime = reader("OutputONTime").ToString
                pmOFFTime = reader("OutputOFFTime").ToString
                pmCountTime = reader("OutputOperationCount").ToString

                Select Case pmMode
                    Case ""
                        pmMode = ""
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "0"
                        pmMode = itm0061
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "1"
                        pmMode = itm0062
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "2"
                        pmMode = itm0063
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = IIf(pmOFFTime = "65535", itm1005, pmOFFTime + itm1002)
                        pmCountTime = IIf(pmCountTime = "65535", itm1005, pmCountTime + itm1004)
                    Case "3"
                        pmMode = itm0064
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "4"
                        pmMode = itm0065
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "5"
                        pmMode = itm0066
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "6"
                        pmMode = itm0067
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "7"
                        pmMode = itm0068
                        pmONTime = ""
                        pmOFFTime = ""
                        pmCountTime = ""
                    Case "8"
                        pmMode = itm0069
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = IIf(pmOFFTime = "65535", itm1005, pmOFFTime + itm1002)
                        pmCountTime = IIf(pmCountTime = "65535", itm1005, pmCountTime + itm1004)
                    Case "9"
                        pmMode = itm0070
                        pmONTime = IIf(pmONTime = "65535", itm1005, pmONTime + itm1002)
                        pmOFFTime = IIf(pmOFFTime = "65535", itm1005, pmOFFTime + itm1002)
                        pmCountTime = IIf(pmCountTime = "65535", itm1005, pmCountTime + itm1004)
                End Select

                myGlobalOutputListOfOutputSetUp.Add(New OutputSetUpList(reader("OutputName").ToString, reader("OutputLocationArea").ToString, reader("OutputLocationFloor").ToString, pmMode, pmONTime, pmOFFTime, pmCountTime))
                ''Update Output List
                SyncOutputListOfOutputSetUpList(reader("OutputName").ToString, reader("OutputLocationArea").ToString, reader("OutputLocationFloor").ToString)
            End While

            grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = myGlobalOutputListOfOutputSetUp
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.BestFitColumns()
        End If
        reader.Close()

        'Display Output List
        grdFuOutputSetUpOutputList.DataSource = myOutputListOfOutputSetUp
        ' Every output found in either pass has already been removed from
        ' myOutputListOfOutputSetUp, so this grid shows what remains of that list.
        gvFuOutputSetUpOutputList.RefreshData()
        gvFuOutputSetUpOutputList.BestFitColumns()

    End Sub
    ''' <summary>
    ''' Removes at most one entry from myOutputListOfOutputSetUp whose name, area and floor all
    ''' equal the arguments, then rebinds its grid. Every item must be an OutputList, because each
    ''' one is assigned to that type as it is scanned. An empty list skips the loop, but the grid is
    ''' still rebound.
    ''' </summary>
    Private Sub SyncOutputListOfOutputSetUpList(ByVal paOutputName As String, ByVal paOutputLocationArea As String, ByVal paOutputLocationFloor As String)

        ' Delete Output List of Output Group
        Dim mpChkRecord As Integer = myOutputListOfOutputSetUp.Count
        ' The scan runs from the end, so with duplicates only the last matching entry is removed.
        ' In a three-item list with the match at index 1, n=1 checks index 2 and n=2 removes index
        ' 1.
        Dim mpCountArr As Integer = mpChkRecord

        For n = 1 To mpChkRecord
            Dim mpOutputList As OutputList = myOutputListOfOutputSetUp.Item(mpCountArr - 1)
            If paOutputName = mpOutputList.OutputName And paOutputLocationArea = mpOutputList.OutputLocationArea And paOutputLocationFloor = mpOutputList.OutputLocationFloor Then
                ' Leaving the loop straight after RemoveAt means no later index is read after the
                ' list has shifted.
                myOutputListOfOutputSetUp.RemoveAt(mpCountArr - 1)
                Exit For
            End If
            mpCountArr = mpCountArr - 1
        Next n

        ' Rebinding on every call keeps the grid in step after each removal;
        ' DisplayOutputSetUpOutputDeviceInGrid therefore rebinds it once per row it reads.
        grdFuOutputSetUpOutputList.DataSource = Nothing
        grdFuOutputSetUpOutputList.DataSource = myOutputListOfOutputSetUp
        gvFuOutputSetUpOutputList.RefreshData()
        gvFuOutputSetUpOutputList.BestFitColumns()
    End Sub

#End Region

    ''' <summary>
    ''' Unbinds the reader, set-up and group grids, empties their three lists and the name and code
    ''' inputs, and then runs the four reload routines in order.
    ''' </summary>
    Private Sub ClearOutputGroupItems()
        'Clear Output Group Item
        grdFuOutputGroupReaderList.DataSource = Nothing
        gvFuOutputGroupReaderList.RefreshData()
        grdFuOutputGroupOutputSetUpList.DataSource = Nothing
        gvFuOutputGroupOutputSetUpList.RefreshData()
        grdFuOutputGroupList.DataSource = Nothing
        gvFuOutputGroupList.RefreshData()

        'Clear ArrayList
        myReaderListOfOutputGroupList.Clear()
        myOutputSetUpListOfOutputGroup.Clear()
        myOutputGroupList.Clear()

        'Clear Data

        txtFuOutputGroupName.Text = ""
        cmbFuOutputGroupCode.Text = ""

        ' SetReaderListOfOutputGroup refills myReaderListOfOutputGroupList, which was just cleared
        ' above, from the database.
        LoadOutputGroupItemList()
        SetReaderListOfOutputGroup()
        SetOutputGroupGridInitialize()
        LoadOutputGroupTreeList()

    End Sub
#Region "Display Reader List In Output Group Page"
    ''' <summary>
    ''' Lists enabled readers that serve as a door's entry reader or as a door's exit reader, each
    ''' with that door's area and floor, and binds them to the reader grid with captions and
    ''' visibility set.
    ''' </summary>
    Private Sub SetReaderListOfOutputGroup()

        Dim reader As OleDbDataReader
        Dim mySQL As String = ""
        myReaderListOfOutputGroupList.Clear()

        grdFuOutputGroupReaderList.DataSource = Nothing
        gvFuOutputGroupReaderList.RefreshData()


        ' The right outer join to System_Device_Output_Group_Set_Up_Code keeps only readers whose
        ' system and device have at least one set-up code; the ReaderEnable test removes code rows
        ' without a reader. No single controller is selected.
        mySQL = "SELECT DISTINCT "
        mySQL = mySQL + "     System_Device_Reader.SystemWorkID, System_Device_Reader.DeviceID, System_Device_Reader.ReaderID, System_Device_Reader.ReaderName,"
        mySQL = mySQL + "     System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderEnable"
        mySQL = mySQL + " FROM System_Device_Door INNER JOIN"
        mySQL = mySQL + "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        mySQL = mySQL + "     System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID RIGHT OUTER JOIN"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_Code ON System_Device_Reader.SystemWorkID = System_Device_Output_Group_Set_Up_Code.SystemWorkID AND System_Device_Reader.DeviceID = System_Device_Output_Group_Set_Up_Code.DeviceID"
        mySQL = mySQL + " WHERE System_Device_Reader.ReaderEnable = N'1'"
        ' UNION removes rows repeated across the entry and exit halves. A reader used for doors in
        ' different areas or floors still appears once per distinct location.
        mySQL = mySQL + " UNION"
        mySQL = mySQL + " Select DISTINCT"
        mySQL = mySQL + "     System_Device_Reader.SystemWorkID, System_Device_Reader.DeviceID, System_Device_Reader.ReaderID, System_Device_Reader.ReaderName, "
        mySQL = mySQL + "     System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderEnable"
        mySQL = mySQL + " FROM System_Device_Door INNER JOIN"
        mySQL = mySQL + "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        mySQL = mySQL + "     System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID RIGHT OUTER JOIN"
        mySQL = mySQL + "     System_Device_Output_Group_Set_Up_Code ON System_Device_Reader.SystemWorkID = System_Device_Output_Group_Set_Up_Code.SystemWorkID AND System_Device_Reader.DeviceID = System_Device_Output_Group_Set_Up_Code.DeviceID"
        mySQL = mySQL + " WHERE System_Device_Reader.ReaderEnable = N'1'"
        ' In a UNION this ORDER BY sorts the combined result by reader name.
        mySQL = mySQL + " ORDER BY System_Device_Reader.ReaderName"

        reader = DatabaseHelper.cmdExcuteReader(mySQL)
        If reader.HasRows = True Then
            While (reader.Read = True)
                ' ReaderList takes system, device, reader ID, name, then the door's area and
                ' floor.
                myReaderListOfOutputGroupList.Add(New ReaderList(reader("SystemWorkID").ToString, _
                                                            reader("DeviceID").ToString, _
                                                            reader("ReaderID").ToString, _
                                                            reader("ReaderName").ToString, _
                                                            reader("DoorLocationArea").ToString, _
                                                            reader("DoorLocationFloor").ToString))
            End While
        End If

        reader.Close()
        grdFuOutputGroupReaderList.DataSource = myReaderListOfOutputGroupList
        gvFuOutputGroupReaderList.RefreshData()

        ' Columns are addressed by position, so the grid must have at least six columns after
        ' binding, ordered as the ReaderList fields are set below.
        gvFuOutputGroupReaderList.Columns(0).Caption = "System Work ID"
        gvFuOutputGroupReaderList.Columns(1).Caption = "Device ID"
        gvFuOutputGroupReaderList.Columns(2).Caption = "Reader ID"
        gvFuOutputGroupReaderList.Columns(3).Caption = grdColReader
        gvFuOutputGroupReaderList.Columns(4).Caption = grdColArea
        gvFuOutputGroupReaderList.Columns(5).Caption = grdColFloor

        gvFuOutputGroupReaderList.Columns(0).FieldName = "SystemWorkID"
        gvFuOutputGroupReaderList.Columns(1).FieldName = "DeviceID"
        gvFuOutputGroupReaderList.Columns(2).FieldName = "ReaderID"
        gvFuOutputGroupReaderList.Columns(3).FieldName = "ReaderName"
        ' Area and floor bind to the LocationArea and LocationFloor members, not to the
        ' DoorLocation names in the query.
        gvFuOutputGroupReaderList.Columns(4).FieldName = "LocationArea"
        gvFuOutputGroupReaderList.Columns(5).FieldName = "LocationFloor"

        ' The three ID columns stay hidden, leaving reader name, area and floor visible.
        gvFuOutputGroupReaderList.Columns(0).Visible = False
        gvFuOutputGroupReaderList.Columns(1).Visible = False
        gvFuOutputGroupReaderList.Columns(2).Visible = False
        gvFuOutputGroupReaderList.Columns(3).Visible = True
        gvFuOutputGroupReaderList.Columns(4).Visible = True
        gvFuOutputGroupReaderList.Columns(5).Visible = True
        gvFuOutputGroupReaderList.BestFitColumns()

    End Sub
#End Region
#Region "Display Output Set Up Item In Output Group Page"
    ''' <summary>
    ''' Lists every output group set-up code of one system and device, sorted by name, into
    ''' myOutputSetUpListOfOutputGroup, and binds it to a grid that shows only the set-up name.
    ''' </summary>
    Private Sub SetOutputSetUpListOfOutputController(ByVal paSystemWorkID As String, ByVal paDeviceID As String)

        Dim reader As OleDbDataReader
        Dim mySQL As String = ""
        Dim mySampleBook As New ArrayList
        myOutputSetUpListOfOutputGroup.Clear()
        grdFuOutputGroupOutputSetUpList.DataSource = Nothing
        gvFuOutputGroupOutputSetUpList.RefreshData()
        mySQL = "SELECT        SystemWorkID, DeviceID, OutputGroupSetUpID, OutputGroupSetUpName"
        mySQL = mySQL + " FROM System_Device_Output_Group_Set_Up_Code"
        ' Quotes are doubled as in the other queries, so an ID containing ' is still read as one
        ' literal.
        mySQL = mySQL + " WHERE SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND DeviceID = N'" + Replace(paDeviceID, "'", "''") + "'"
        mySQL = mySQL + " ORDER BY OutputGroupSetUpName"

        reader = DatabaseHelper.cmdExcuteReader(mySQL)
        If reader.HasRows = True Then
            While (reader.Read = True)

                myOutputSetUpListOfOutputGroup.Add(New OutputSetUpListOfOutputGroup(reader("SystemWorkID").ToString, _
                                                                                  reader("DeviceID").ToString, _
                                                                                  reader("OutputGroupSetUpID").ToString, _
                                                                                  reader("OutputGroupSetUpName").ToString))

            End While
        End If

        reader.Close()
        ' Unbinding before binding the refilled list makes the grid reread the ArrayList contents.
        grdFuOutputGroupOutputSetUpList.DataSource = Nothing
        grdFuOutputGroupOutputSetUpList.DataSource = myOutputSetUpListOfOutputGroup
        gvFuOutputGroupOutputSetUpList.RefreshData()
        gvFuOutputGroupOutputSetUpList.BestFitColumns()
        ' Filtering and column moving are turned off, so users cannot reorder the columns that the
        ' index-based settings below refer to.
        gvFuOutputGroupOutputSetUpList.OptionsCustomization.AllowFilter = False
        gvFuOutputGroupOutputSetUpList.OptionsCustomization.AllowColumnMoving = False

        ' Positions 0 to 3 are assumed to match the four members of OutputSetUpListOfOutputGroup
        ' in constructor order.
        gvFuOutputGroupOutputSetUpList.Columns(0).FieldName = "SystemWorkID"
        gvFuOutputGroupOutputSetUpList.Columns(1).FieldName = "DeviceID"
        gvFuOutputGroupOutputSetUpList.Columns(2).FieldName = "OutputGroupSetUpID"
        gvFuOutputGroupOutputSetUpList.Columns(3).FieldName = "OutputGroupSetUpName"

        gvFuOutputGroupOutputSetUpList.Columns(0).Caption = "SystemWorkID"
        gvFuOutputGroupOutputSetUpList.Columns(1).Caption = "DeviceID"
        gvFuOutputGroupOutputSetUpList.Columns(2).Caption = "OutputGroupSetUpID"
        gvFuOutputGroupOutputSetUpList.Columns(3).Caption = grdOutputSetUp

        ' Only column 3, the set-up name captioned grdOutputSetUp, stays visible.
        gvFuOutputGroupOutputSetUpList.Columns(0).Visible = False
        gvFuOutputGroupOutputSetUpList.Columns(1).Visible = False
        gvFuOutputGroupOutputSetUpList.Columns(2).Visible = False

    End Sub
#End Region

End Class
