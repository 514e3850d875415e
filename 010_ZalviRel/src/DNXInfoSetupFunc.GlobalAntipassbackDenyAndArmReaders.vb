' Keeps the form's antipassback and arm/disarm reader lists in step with their grids.
' SetReaderListOfGlobalAntipassbackGroup fills the antipassback candidate list from the database.
' AddGlobalAntipassbackDenyReader and RemoveGlobalAntipassbackDenyReader then move selected rows
' between that list and the deny list. Each of them first copies the selected rows into the target
' list, and only afterwards deletes the matching entries from the source list.
' ShowGlobalArmDisarmReaders loads every enabled door reader, loads the readers already related to
' the named reader, and drops those related readers from the left list. After each change the
' ArrayLists are bound to their grids again so the grids show the new contents.
Imports System.Data.OleDb
Imports CyteTecon

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Moves the rows selected in the candidate grid into myGAPBDenyReaderList and deletes them
    ''' from myGAPBReaderList, within the shared permit-plus-deny cap.
    ''' </summary>
    Private Sub AddGlobalAntipassbackDenyReader()
        Dim i As Integer
        Dim selectedRows() As Integer
        Dim selectedRowList As New ArrayList
        Dim addRow As AntipassbackReaderList
        Dim deleteRow As AntipassbackReaderList
        Dim areadsyInGAPB As Integer
        Dim cc As Integer

        If gvFuGAPBReaders.RowCount <= 0 Then Exit Sub
        ' Only the focused row is checked here, not each selected row; an empty door name there
        ' stops the whole add before any list changes.
        If gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(0)) = "" Then Exit Sub
        ' The cap counts permit and deny entries together. It is checked before the loop and again
        ' before each add, so adding stops once the total reaches 100.
        If (myGAPBPermitReaderList.Count + myGAPBDenyReaderList.Count) >= 100 Then
            MsgBox(msg0501, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        ' The selected handles are captured once, before the loop below starts moving the focus
        ' from row to row.
        selectedRows = gvFuGAPBReaders.GetSelectedRows
        For i = 0 To gvFuGAPBReaders.SelectedRowsCount - 1
            ' Focusing each handle is what makes GetFocusedRowCellValue read that row. Focus is
            ' left on the last selected row afterwards.
            gvFuGAPBReaders.FocusedRowHandle = selectedRows(i)
            ' Example: permit 40 and deny 58 with five rows selected. The first two rows are
            ' added, bringing the total to 99 and then 100. The third pass sees 100, shows the
            ' message and stops, so only those two rows leave the left grid.
            If (myGAPBPermitReaderList.Count + myGAPBDenyReaderList.Count) >= 100 Then
                MsgBox(msg0501, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit For
            End If
            ' Columns 0 to 3 are passed in the same order the loader builds entries from the
            ' query: door, reader, area, floor. The grid's column order must therefore stay that
            ' way.
            myGAPBDenyReaderList.Add(New AntipassbackReaderList( _
                                 CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(0))) _
                                 , CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(1))) _
                                 , CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(2))) _
                                 , CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(3))) _
                                     ))
            ' A separate copy is kept as a matching key, so that only the rows actually added
            ' (before any cap stop) are deleted from the source list.
            selectedRowList.Add(New AntipassbackReaderList( _
                                 CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(0))) _
                                 , CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(1))) _
                                 , CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(2))) _
                                 , CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(3))) _
                                     ))
        Next

        ' Deletion is deferred until all rows are read. Removing from myGAPBReaderList, the grid's
        ' bound list, inside the first loop would shift the row handles still waiting in
        ' selectedRows.
        For areadsyInGAPB = 0 To selectedRowList.Count - 1
            addRow = selectedRowList(areadsyInGAPB)
            ' All four fields must match. Exit For deletes only the last matching entry per
            ' selected row, so if the list held two identical rows and one was selected, one copy
            ' stays.
            For cc = myGAPBReaderList.Count - 1 To 0 Step -1
                deleteRow = myGAPBReaderList(cc)
                If addRow.DoorName = deleteRow.DoorName And addRow.ReaderName = deleteRow.ReaderName And addRow.DoorLocationArea = deleteRow.DoorLocationArea And addRow.DoorLocationFloor = deleteRow.DoorLocationFloor Then
                    myGAPBReaderList.RemoveAt(cc)
                    Exit For
                End If
            Next
        Next

        ' ArrayList raises no change notices, so each grid is unbound and bound again to show the
        ' added and removed entries.
        grdFuGAPBReaders.DataSource = Nothing
        grdFuGAPBDenyReaders.DataSource = Nothing
        grdFuGAPBReaders.DataSource = myGAPBReaderList
        grdFuGAPBDenyReaders.DataSource = myGAPBDenyReaderList
        gvFuGAPBReaders.RefreshData()
        gvFuGAPBDenyReaders.RefreshData()
        gvFuGAPBReaders.BestFitColumns()
        gvFuGAPBDenyReaders.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Moves the rows selected in the deny grid back into myGAPBReaderList and deletes them from
    ''' myGAPBDenyReaderList. The total stays the same, so no cap check is made.
    ''' </summary>
    Private Sub RemoveGlobalAntipassbackDenyReader()
        Dim i As Integer
        Dim selectedRows() As Integer
        Dim selectedRowList As New ArrayList
        Dim addRow As AntipassbackReaderList
        Dim deleteRow As AntipassbackReaderList
        Dim areadsyInGAPB As Integer
        Dim cc As Integer

        If gvFuGAPBDenyReaders.RowCount <= 0 Then Exit Sub

        selectedRows = gvFuGAPBDenyReaders.GetSelectedRows
        For i = 0 To gvFuGAPBDenyReaders.SelectedRowsCount - 1
            gvFuGAPBDenyReaders.FocusedRowHandle = selectedRows(i)
            ' Returned rows are appended at the end of the candidate list. The area, floor, door,
            ' reader order from the query comes back only when the list is loaded again.
            myGAPBReaderList.Add(New AntipassbackReaderList( _
                           CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(0))) _
                           , CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(1))) _
                           , CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(2))) _
                           , CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(3))) _
                               ))
            selectedRowList.Add(New AntipassbackReaderList( _
                                 CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(0))) _
                                 , CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(1))) _
                                 , CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(2))) _
                                 , CStr(gvFuGAPBDenyReaders.GetFocusedRowCellValue(gvFuGAPBDenyReaders.Columns(3))) _
                                     ))
        Next

        ' As in the add, deny-list entries are deleted only after reading, so the deny grid's
        ' handles stay valid during the first loop. Each selected row deletes at most one matching
        ' entry.
        For areadsyInGAPB = 0 To selectedRowList.Count - 1
            addRow = selectedRowList(areadsyInGAPB)
            For cc = myGAPBDenyReaderList.Count - 1 To 0 Step -1
                deleteRow = myGAPBDenyReaderList(cc)
                If addRow.DoorName = deleteRow.DoorName And addRow.ReaderName = deleteRow.ReaderName And addRow.DoorLocationArea = deleteRow.DoorLocationArea And addRow.DoorLocationFloor = deleteRow.DoorLocationFloor Then
                    myGAPBDenyReaderList.RemoveAt(cc)
                    Exit For
                End If
            Next
        Next

        grdFuGAPBReaders.DataSource = Nothing
        grdFuGAPBDenyReaders.DataSource = Nothing
        grdFuGAPBReaders.DataSource = myGAPBReaderList
        grdFuGAPBDenyReaders.DataSource = myGAPBDenyReaderList
        gvFuGAPBReaders.RefreshData()
        gvFuGAPBDenyReaders.RefreshData()
        gvFuGAPBReaders.BestFitColumns()
        gvFuGAPBDenyReaders.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Rebuilds the antipassback candidate list from the database, replacing all its entries, and
    ''' binds it to the candidate grid.
    ''' </summary>
    Private Sub SetReaderListOfGlobalAntipassbackGroup()
        Dim dbCmd As OleDbDataReader
        Dim tmpsql As String = ""

        myGAPBReaderList.Clear()
        grdFuGAPBReaders.DataSource = Nothing

        tmpsql = ""
        ' The first SELECT joins each door to its entry reader and the second to its exit reader.
        ' UNION merges the two halves and drops rows equal in all nine columns, so a reader that
        ' is both entry and exit of the same door appears once.
        tmpsql = tmpsql & "                  SELECT System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, "
        tmpsql = tmpsql & "                 System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader_Function.ReaderAntipassbackEnable"
        tmpsql = tmpsql & " FROM System_Device_Door INNER JOIN"
        tmpsql = tmpsql & "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        tmpsql = tmpsql & "             System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID INNER JOIN"
        tmpsql = tmpsql & "             System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND "
        tmpsql = tmpsql & "             System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID And System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"
        ' A NULL DoorEnable counts as enabled. Only readers whose antipassback flag is '1' are
        ' offered.
        tmpsql = tmpsql & " WHERE (System_Device_Door.DoorEnable <> N'0' OR System_Device_Door.DoorEnable IS NULL) AND (System_Device_Reader_Function.ReaderAntipassbackEnable = N'1')"


        tmpsql = tmpsql & " UNION"

        tmpsql = tmpsql & " SELECT  System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, "
        tmpsql = tmpsql & "                 System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader_Function.ReaderAntipassbackEnable"
        tmpsql = tmpsql & " FROM System_Device_Door INNER JOIN"
        tmpsql = tmpsql & "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        tmpsql = tmpsql & "             System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID INNER JOIN"
        tmpsql = tmpsql & "             System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND "
        tmpsql = tmpsql & "             System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID And System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"
        tmpsql = tmpsql & " WHERE (System_Device_Door.DoorEnable <> N'0' OR System_Device_Door.DoorEnable IS NULL) AND (System_Device_Reader_Function.ReaderAntipassbackEnable = N'1')"

        ' ORDER BY sorts the whole UNION result, so it names the output columns without table
        ' prefixes.
        tmpsql = tmpsql & " ORDER BY"
        tmpsql = tmpsql & "     DoorLocationArea, DoorLocationFloor, DoorName, ReaderName"

        dbCmd = DatabaseHelper.cmdExcuteReader(tmpsql)

        ' With no rows the list stays empty, and the grid is still bound to it below.
        If dbCmd.HasRows = True Then
            While dbCmd.Read
                ' Only the four display fields are kept, and the selected IDs are dropped. Entries
                ' are therefore told apart by door, reader, area and floor alone, which is what
                ' the add and remove matching relies on.
                myGAPBReaderList.Add(New AntipassbackReaderList( _
                            CStr(dbCmd("DoorName").ToString), _
                            CStr(dbCmd("ReaderName").ToString), _
                            CStr(dbCmd("DoorLocationArea").ToString), _
                            CStr(dbCmd("DoorLocationFloor").ToString) _
                            ))
            End While

        End If
        dbCmd.Close()

        grdFuGAPBReaders.DataSource = myGAPBReaderList
        gvFuGAPBReaders.RefreshData()
        gvFuGAPBReaders.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Fills the arm/disarm left grid with all enabled door readers. When paGroupName is given, it
    ''' also fills the right grid with readers related to the reader of that name and drops those
    ''' readers from the left grid.
    ''' </summary>
    Private Sub ShowGlobalArmDisarmReaders(ByVal paGroupName As String)
        Dim dbCmd As OleDbDataReader
        Dim tmpsql As String = ""

        ' Clearing and unbinding first means an empty group name still leaves the right grid
        ' empty, not showing an earlier group.
        alGADAReaderList.Clear()
        alGADAArmReaderList.Clear()

        grdFuGADAReaders.DataSource = Nothing
        grdFuGADARelatedReaders.DataSource = Nothing
        gvFuGADAReaders.RefreshData()
        gvFuGADARelatedReaders.RefreshData()

        tmpsql = ""
        tmpsql = tmpsql & "                  SELECT"
        tmpsql = tmpsql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        tmpsql = tmpsql & " FROM"
        tmpsql = tmpsql & "     System_Device_Door INNER JOIN"
        tmpsql = tmpsql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
        tmpsql = tmpsql & " WHERE"
        ' This filter uses only ReaderEnable, with NULL counting as enabled. Door enable and the
        ' antipassback flag are not checked here, unlike the antipassback query.
        tmpsql = tmpsql & "     System_Device_Reader.ReaderEnable <> N'0' OR System_Device_Reader.ReaderEnable IS NULL"

        tmpsql = tmpsql & " UNION"
        tmpsql = tmpsql & " SELECT"
        tmpsql = tmpsql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        tmpsql = tmpsql & " FROM"
        tmpsql = tmpsql & "     System_Device_Door INNER JOIN"
        tmpsql = tmpsql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
        tmpsql = tmpsql & " WHERE"
        tmpsql = tmpsql & "     System_Device_Reader.ReaderEnable <> N'0' OR System_Device_Reader.ReaderEnable IS NULL"
        tmpsql = tmpsql & " ORDER BY"
        tmpsql = tmpsql & "     DoorLocationArea, DoorLocationFloor, DoorName, ReaderName"

        dbCmd = DatabaseHelper.cmdExcuteReader(tmpsql)

        While dbCmd.Read
            alGADAReaderList.Add(New ReaderDetailInfo( _
                        CStr(dbCmd("SystemWorkID").ToString), _
                        CStr(dbCmd("DeviceID").ToString), _
                        CStr(dbCmd("ReaderID").ToString), _
                        CStr(dbCmd("DoorName").ToString), _
                        CStr(dbCmd("ReaderName").ToString), _
                        CStr(dbCmd("DoorLocationArea").ToString), _
                        CStr(dbCmd("DoorLocationFloor").ToString) _
                        ))
        End While
        ' The first reader is closed before the group query opens another one below.
        dbCmd.Close()

        grdFuGADAReaders.DataSource = alGADAReaderList
        ' The grid's first seven columns are mapped by position to ReaderDetailInfo properties, so
        ' column indexes 0 to 6 must exist in the view.
        gvFuGADAReaders.Columns(0).FieldName = "SystemWorkID"
        gvFuGADAReaders.Columns(1).FieldName = "DeviceID"
        gvFuGADAReaders.Columns(2).FieldName = "ReaderID"
        gvFuGADAReaders.Columns(3).FieldName = "DoorName"
        gvFuGADAReaders.Columns(4).FieldName = "ReaderName"
        gvFuGADAReaders.Columns(5).FieldName = "DoorLocationArea"
        gvFuGADAReaders.Columns(6).FieldName = "DoorLocationFloor"
        gvFuGADAReaders.RefreshData()
        gvFuGADAReaders.BestFitColumns()

        ' With no group name the method ends here. The right grid stays unbound, the left list is
        ' not filtered, and the captions below are not set.
        If paGroupName = "" Then Exit Sub

        ' Returns the door and reader names for each arm/disarm row. The row's related IDs are
        ' joined to the door and reader tables, and its own IDs are joined to a second copy of the
        ' reader table.
        tmpsql = ""
        tmpsql = tmpsql & "                  SELECT"
        tmpsql = tmpsql & "     System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, "
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.SystemWorkID, System_Device_Global_Arm_Disarm.DeviceID, System_Device_Global_Arm_Disarm.DoorID, System_Device_Global_Arm_Disarm.ReaderID,"
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.relatedSystemWorkID, System_Device_Global_Arm_Disarm.relatedDeviceID,System_Device_Global_Arm_Disarm.relatedGlobalDeviceID, System_Device_Global_Arm_Disarm.relatedDoorID, System_Device_Global_Arm_Disarm.relatedReaderID"
        tmpsql = tmpsql & " FROM"
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm INNER JOIN"
        tmpsql = tmpsql & "     System_Device_Door ON System_Device_Global_Arm_Disarm.relatedSystemWorkID = System_Device_Door.SystemWorkID AND "
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.relatedDeviceID = System_Device_Door.DeviceID AND "
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.relatedDoorID = System_Device_Door.DoorID INNER JOIN"
        tmpsql = tmpsql & "     System_Device_Reader ON System_Device_Global_Arm_Disarm.relatedSystemWorkID = System_Device_Reader.SystemWorkID AND "
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.relatedDeviceID = System_Device_Reader.DeviceID AND "
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.relatedReaderID = System_Device_Reader.ReaderID INNER JOIN"
        ' The System_Device_Reader_1 alias is the owning reader of each arm/disarm row. Its
        ' ReaderName is matched against paGroupName, so rows of every reader with that name are
        ' returned.
        tmpsql = tmpsql & "     System_Device_Reader AS System_Device_Reader_1 ON "
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.SystemWorkID = System_Device_Reader_1.SystemWorkID And"
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.DeviceID = System_Device_Reader_1.DeviceID And"
        tmpsql = tmpsql & "     System_Device_Global_Arm_Disarm.ReaderID = System_Device_Reader_1.ReaderID"
        tmpsql = tmpsql & " WHERE"
        ' Single quotes are doubled to fit inside the N'...' literal, for example O'Neil becomes
        ' N'O''Neil'.
        tmpsql = tmpsql & "     System_Device_Reader_1.ReaderName = N'" & paGroupName.Replace("'", "''") & "'"
        tmpsql = tmpsql & " ORDER BY"
        tmpsql = tmpsql & "     System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Door.DoorName, System_Device_Reader.ReaderName"

        dbCmd = DatabaseHelper.cmdExcuteReader(tmpsql)

        While dbCmd.Read
            ' Only door, reader, area and floor are kept. These are the fields the filter below
            ' compares and the right grid shows.
            alGADAArmReaderList.Add(New ReaderInfo( _
                    CStr(dbCmd("DoorName").ToString), _
                    CStr(dbCmd("ReaderName").ToString), _
                    CStr(dbCmd("DoorLocationArea").ToString), _
                    CStr(dbCmd("DoorLocationFloor").ToString) _
                    ))
        End While
        dbCmd.Close()

        grdFuGADARelatedReaders.DataSource = alGADAArmReaderList
        gvFuGADARelatedReaders.RefreshData()
        gvFuGADARelatedReaders.BestFitColumns()

        Dim cc As Integer
        Dim ff As Integer
        Dim leftRow As ReaderDetailInfo
        Dim rightRow As ReaderInfo

        ' The backward walk keeps RemoveAt index-safe. As in Add and Remove, the match uses
        ' DoorName and ReaderName, so a same-named reader at another door stays on the left.
        For cc = alGADAReaderList.Count - 1 To 0 Step -1
            leftRow = alGADAReaderList(cc)
            For ff = alGADAArmReaderList.Count - 1 To 0 Step -1
                rightRow = alGADAArmReaderList(ff)
                If leftRow.DoorName = rightRow.DoorName And leftRow.ReaderName = rightRow.ReaderName Then
                    alGADAReaderList.RemoveAt(cc)
                    Exit For
                End If
            Next
        Next

        ' Refreshing is needed because the left grid is still bound to alGADAReaderList, which has
        ' just lost entries without raising any notice.
        gvFuGADAReaders.RefreshData()
        gvFuGADAReaders.BestFitColumns()
        gvFuGADARelatedReaders.RefreshData()
        gvFuGADARelatedReaders.BestFitColumns()

        ' An exception from any caption line, such as a missing column index, is swallowed by the
        ' empty Catch, and every caption after it in the block is left unset.
        Try

            gvFuGADAReaders.Columns(0).Caption = "System Work ID"
            gvFuGADAReaders.Columns(1).Caption = "Device ID"
            gvFuGADAReaders.Columns(2).Caption = "Reader ID"

            gvFuGADAReaders.Columns(3).Caption = grdDoor
            gvFuGADAReaders.Columns(4).Caption = grdReader
            gvFuGADAReaders.Columns(5).Caption = grdArea
            gvFuGADAReaders.Columns(6).Caption = grdFloor

            gvFuGADARelatedReaders.Columns(0).Caption = "System Work ID"
            gvFuGADARelatedReaders.Columns(1).Caption = "Device ID"
            gvFuGADARelatedReaders.Columns(2).Caption = "Reader ID"

            gvFuGADARelatedReaders.Columns(3).Caption = grdDoor
            gvFuGADARelatedReaders.Columns(4).Caption = grdReader
            gvFuGADARelatedReaders.Columns(5).Caption = grdArea
            gvFuGADARelatedReaders.Columns(6).Caption = grdFloor
        Catch

        End Try

    End Sub


End Class
