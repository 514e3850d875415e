' Keeps the global anti-passback rules for one reader. It stores them in
' System_Device_Global_AntiPassback and moves readers between the available list and the permit
' list on screen. Save and delete both turn a reader name into its
' SystemWorkID/DeviceID/DoorID/ReaderID key, using the doors that have it as entry or exit reader.
' Both then clear every stored rule for that key. Save goes on to insert one row per reader in the
' permit grid ('P') and the deny grid ('D'). Add and remove only change the ArrayLists
' myGAPBReaderList and myGAPBPermitReaderList and rebind their grids, so nothing reaches the
' database until save runs.
Imports CyteTecon
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Data.OleDb


Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Replaces all stored rules for the named reader with the current contents of the permit and
    ''' deny grids. It finds the reader's key, deletes its old rows, then inserts one row per grid
    ''' reader that resolves to a full key and has a global controller ID. Grid rows that cannot be
    ''' resolved are skipped with no message. The tree list is reloaded and msg0004 is shown once
    ''' the loops finish, but not when the first lookup fails.
    ''' </summary>
    Private Sub SaveGlobalAntipassbackReaders(ByVal paReaderName As String)

        Dim i As Integer

        Dim waRecordset As OleDbDataReader

        Dim waSQLCommand As String = ""

        ' Key of the reader being configured; set once by the first lookup and then written into
        ' every inserted row as the owning side of the rule.
        Dim waSystemWorkID As String = ""
        Dim waDeviceID As String = ""
        Dim waDoorID As String = ""
        Dim waReaderID As String = ""

        Dim waAPBReaderName As String = ""
        Dim waAPBSystemWorkID As String = ""
        Dim waAPBDeviceID As String = ""
        Dim waAPBDoorID As String = ""
        Dim waAPBReaderID As String = ""
        Dim waAPBGlobalDeviceID As String = ""

        waDeviceID = ""
        waDoorID = ""
        waReaderID = ""

        waAPBReaderName = ""
        waAPBSystemWorkID = ""
        waAPBDeviceID = ""
        waAPBGlobalDeviceID = ""
        waAPBDoorID = ""
        waAPBReaderID = ""


        ' The UNION joins doors to readers twice, once through DoorEntryReader and once through
        ' DoorExitReader, so a reader is found whichever role it has on its door. UNION also drops
        ' the duplicate row that would appear if one reader were both entry and exit of the same
        ' door.
        waSQLCommand = "                  SELECT"
        waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        waSQLCommand = waSQLCommand & " FROM"
        waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
        waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
        waSQLCommand = waSQLCommand & " WHERE"
        ' Doubling single quotes keeps a name such as O'Brien inside the N'...' literal; the same
        ' pattern is used for every value placed in SQL here.
        waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"
        waSQLCommand = waSQLCommand & " UNION"
        waSQLCommand = waSQLCommand & " SELECT"
        waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        waSQLCommand = waSQLCommand & " FROM"
        waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
        waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
        waSQLCommand = waSQLCommand & " WHERE"
        waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"


        ' When several rows match the name, each one overwrites the variables, so the last row
        ' read supplies the key. The query has no ORDER BY, so with duplicate reader names that
        ' row is not fixed.
        waRecordset = DatabaseHelper.cmdExcuteReader(waSQLCommand)
        Do While waRecordset.Read = True
            waSystemWorkID = waRecordset("SystemWorkID").ToString
            waDeviceID = waRecordset("DeviceID").ToString
            waDoorID = waRecordset("DoorID").ToString
            waReaderID = waRecordset("ReaderID").ToString

        Loop
        waRecordset.Close()

        ' No match leaves these at their empty start values. The method then returns before the
        ' DELETE, so existing rules stay and no message is shown.
        If waSystemWorkID = "" Or waDeviceID = "" Or waDoorID = "" Or waReaderID = "" Then
            Exit Sub
        End If

        ' All rows for the reader are removed before the inserts. Saving an empty permit and deny
        ' grid therefore leaves the reader with no rules at all.
        waSQLCommand = "DELETE FROM System_Device_Global_AntiPassback"
        waSQLCommand = waSQLCommand & " WHERE SystemWorkID = N'" & Replace(waSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(waDeviceID, "'", "''") & "' AND DoorID = N'" & Replace(waDoorID, "'", "''") & "' AND ReaderID = N'" & Replace(waReaderID, "'", "''") & "'"

        DatabaseHelper.cmdExcuteNonQuery(waSQLCommand)

        ' Each permit grid row becomes one rule row marked 'P'; DataRowCount counts data rows
        ' only, not group rows.
        For i = 0 To gvFuGAPBPermitReaders.DataRowCount - 1
            ' Only the system ID is cleared per row, but the insert test needs all five values
            ' non-empty. A row whose lookup returns nothing is therefore skipped, even though the
            ' other variables still hold the previous reader's values.
            waAPBSystemWorkID = ""

            ' Column 1 of the permit grid is read as the reader name used for the lookup; the
            ' other columns are not used here.
            waAPBReaderName = gvFuGAPBPermitReaders.GetRowCellValue(i, gvFuGAPBPermitReaders.Columns(1)).ToString

            waSQLCommand = "                  SELECT"
            ' Same entry/exit UNION as the first lookup, with ReaderGlobalControllerID added
            ' because every inserted rule must carry the partner reader's global controller.
            waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderGlobalControllerID, System_Device_Reader.ReaderGlobalReaderID"
            waSQLCommand = waSQLCommand & " FROM"
            waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
            waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
            waSQLCommand = waSQLCommand & " WHERE"
            waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(waAPBReaderName, "'", "''") & "'"
            waSQLCommand = waSQLCommand & " UNION"
            waSQLCommand = waSQLCommand & " SELECT"
            waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderGlobalControllerID, System_Device_Reader.ReaderGlobalReaderID"
            waSQLCommand = waSQLCommand & " FROM"
            waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
            waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
            waSQLCommand = waSQLCommand & " WHERE"
            waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(waAPBReaderName, "'", "''") & "'"

            ' As above, the last matching row supplies the partner's key and controller ID.
            waRecordset = DatabaseHelper.cmdExcuteReader(waSQLCommand)
            Do While waRecordset.Read = True
                waAPBSystemWorkID = waRecordset("SystemWorkID").ToString
                waAPBDeviceID = waRecordset("DeviceID").ToString
                waAPBDoorID = waRecordset("DoorID").ToString
                waAPBReaderID = waRecordset("ReaderID").ToString
                waAPBGlobalDeviceID = waRecordset("ReaderGlobalControllerID").ToString
            Loop
            waRecordset.Close()

            ' A partner whose ReaderGlobalControllerID is NULL reads as "" through ToString and is
            ' skipped here.
            If waAPBSystemWorkID <> "" And waAPBDeviceID <> "" And waAPBDoorID <> "" And waAPBReaderID <> "" And waAPBGlobalDeviceID <> "" Then
                ' Column order in the INSERT list must match the VALUES order below;
                ' APBGlobalDeviceID sits between APBDeviceID and APBDoorID in both.
                waSQLCommand = "INSERT INTO System_Device_Global_AntiPassback"
                waSQLCommand = waSQLCommand & " (SystemWorkID, DeviceID, DoorID, ReaderID, APBSystemWorkID, APBDeviceID, APBGlobalDeviceID, APBDoorID, APBReaderID, APBPermitDeny, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                waSQLCommand = waSQLCommand & " VALUES("
                waSQLCommand = waSQLCommand & "N'" & Replace(waSystemWorkID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waDeviceID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waDoorID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waReaderID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBSystemWorkID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBDeviceID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBGlobalDeviceID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBDoorID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBReaderID, "'", "''") & "',"
                ' 'P' marks a permit rule; the deny loop writes the same row shape with 'D'.
                waSQLCommand = waSQLCommand & "N'" & "P" & "',"
                ' Local time is written as a yyyy-MM-dd HH:mm:ss string inside N'...', leaving the
                ' database to convert it.
                waSQLCommand = waSQLCommand & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(Common.gLoginID, "'", "''") & "',"
                ' LastUpdateIP is always written as the fixed loopback text, not the client's
                ' address.
                waSQLCommand = waSQLCommand & "N'" & "127.0.0.1" & "')"
                DatabaseHelper.cmdExcuteNonQuery(waSQLCommand)
            End If

        Next i

        ' Mirrors the permit loop for the deny grid, with the same reset, lookup and five-value
        ' test; only the flag differs.
        For i = 0 To gvFuGAPBDenyReaders.DataRowCount - 1
            waAPBSystemWorkID = ""

            waAPBReaderName = gvFuGAPBDenyReaders.GetRowCellValue(i, gvFuGAPBDenyReaders.Columns(1)).ToString

            waSQLCommand = "                  SELECT"
            waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderGlobalControllerID, System_Device_Reader.ReaderGlobalReaderID"
            waSQLCommand = waSQLCommand & " FROM"
            waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
            waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
            waSQLCommand = waSQLCommand & " WHERE"
            waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(waAPBReaderName, "'", "''") & "'"
            waSQLCommand = waSQLCommand & " UNION"
            waSQLCommand = waSQLCommand & " SELECT"
            waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderGlobalControllerID, System_Device_Reader.ReaderGlobalReaderID"
            waSQLCommand = waSQLCommand & " FROM"
            waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
            waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
            waSQLCommand = waSQLCommand & " WHERE"
            waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(waAPBReaderName, "'", "''") & "'"

            waRecordset = DatabaseHelper.cmdExcuteReader(waSQLCommand)
            Do While waRecordset.Read = True
                waAPBSystemWorkID = waRecordset("SystemWorkID").ToString
                waAPBDeviceID = waRecordset("DeviceID").ToString
                waAPBDoorID = waRecordset("DoorID").ToString
                waAPBReaderID = waRecordset("ReaderID").ToString
                waAPBGlobalDeviceID = waRecordset("ReaderGlobalControllerID").ToString
            Loop
            waRecordset.Close()

            If waAPBSystemWorkID <> "" And waAPBDeviceID <> "" And waAPBDoorID <> "" And waAPBReaderID <> "" And waAPBGlobalDeviceID <> "" Then
                waSQLCommand = "INSERT INTO System_Device_Global_AntiPassback"
                waSQLCommand = waSQLCommand & " (SystemWorkID, DeviceID, DoorID, ReaderID, APBSystemWorkID, APBDeviceID, APBGlobalDeviceID, APBDoorID, APBReaderID, APBPermitDeny, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                waSQLCommand = waSQLCommand & " VALUES("
                waSQLCommand = waSQLCommand & "N'" & Replace(waSystemWorkID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waDeviceID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waDoorID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waReaderID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBSystemWorkID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBDeviceID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBGlobalDeviceID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBDoorID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(waAPBReaderID, "'", "''") & "',"
                ' 'D' marks a deny rule for this partner reader.
                waSQLCommand = waSQLCommand & "N'" & "D" & "',"
                waSQLCommand = waSQLCommand & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
                waSQLCommand = waSQLCommand & "N'" & Replace(Common.gLoginID, "'", "''") & "',"
                waSQLCommand = waSQLCommand & "N'" & "127.0.0.1" & "')"
                DatabaseHelper.cmdExcuteNonQuery(waSQLCommand)
            End If

        Next i

        ' Reloads the tree from the database so it shows the rows just written.
        LoadGlobalAntipassbackTreeList()

        MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")


    End Sub

    ''' <summary>
    ''' Deletes every stored global anti-passback rule, permit and deny alike, for the named reader.
    ''' It finds the key with the same entry/exit lookup as save. An unknown name returns with
    ''' nothing deleted and no message.
    ''' </summary>
    Private Sub DeleteGlobalAntipassbackReaders(ByVal paReaderName As String)

        Dim waRecordset As OleDbDataReader

        Dim waSQLCommand As String = ""


        Dim waSystemWorkID As String = ""
        Dim waDeviceID As String = ""
        Dim waDoorID As String = ""
        Dim waReaderID As String = ""


        waDeviceID = ""
        waDoorID = ""
        waReaderID = ""

        waSQLCommand = "                  SELECT"
        waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        waSQLCommand = waSQLCommand & " FROM"
        waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
        waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
        waSQLCommand = waSQLCommand & " WHERE"
        waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"
        waSQLCommand = waSQLCommand & " UNION"
        waSQLCommand = waSQLCommand & " SELECT"
        waSQLCommand = waSQLCommand & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        waSQLCommand = waSQLCommand & " FROM"
        waSQLCommand = waSQLCommand & "     System_Device_Door INNER JOIN"
        waSQLCommand = waSQLCommand & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
        waSQLCommand = waSQLCommand & " WHERE"
        waSQLCommand = waSQLCommand & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"


        ' The last matching row supplies the key, as in save.
        waRecordset = DatabaseHelper.cmdExcuteReader(waSQLCommand)
        Do While waRecordset.Read = True
            waSystemWorkID = waRecordset("SystemWorkID").ToString
            waDeviceID = waRecordset("DeviceID").ToString
            waDoorID = waRecordset("DoorID").ToString
            waReaderID = waRecordset("ReaderID").ToString

        Loop
        waRecordset.Close()

        ' Guard against a name that matches no door; without it the DELETE would run with empty
        ' IDs.
        If waSystemWorkID = "" Or waDeviceID = "" Or waDoorID = "" Or waReaderID = "" Then
            Exit Sub
        End If

        ' One statement removes both 'P' and 'D' rows, since APBPermitDeny is not part of the
        ' filter.
        waSQLCommand = "DELETE FROM System_Device_Global_AntiPassback"
        waSQLCommand = waSQLCommand & " WHERE SystemWorkID = N'" & Replace(waSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(waDeviceID, "'", "''") & "' AND DoorID = N'" & Replace(waDoorID, "'", "''") & "' AND ReaderID = N'" & Replace(waReaderID, "'", "''") & "'"

        DatabaseHelper.cmdExcuteNonQuery(waSQLCommand)

        ' Reloads the tree from the database so the deleted rules disappear from it.
        LoadGlobalAntipassbackTreeList()

        ' Clearing the text first makes the next assignment a real change even when the same name
        ' was already shown in the combo box.
        cbeFuGAPBReader.Text = ""
        cbeFuGAPBReader.Text = paReaderName

        MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")


    End Sub

    ''' <summary>
    ''' Moves the selected rows of the available-readers grid into myGAPBPermitReaderList and takes
    ''' them out of myGAPBReaderList. The change stays in memory until save runs.
    ''' </summary>
    Private Sub AddGlobalAntipassbackPermitReader()

        Dim i As Integer
        Dim nextIndex As Integer
        Dim newReader, listReader As AntipassbackReaderList

        ' Nothing to add when the available grid is empty.
        If gvFuGAPBReaders.RowCount <= 0 Then
            Exit Sub
        End If

        ' An empty first cell in the focused row is treated as no usable selection.
        If gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(0)) = "" Then
            Exit Sub
        End If

        ' The limit covers permit and deny entries together. It is checked before the selection
        ' is added and again before each add, so adding stops once the total reaches 100.
        If myGAPBPermitReaderList.Count + myGAPBDenyReaderList.Count >= 100 Then

            MsgBox(msg0501, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub

        End If

        Dim myNewRederList As New ArrayList
        Dim selRows As Integer()
        ' Selected handles are captured before the loop, because each pass moves the focus.
        selRows = gvFuGAPBReaders.GetSelectedRows()

        For i = 0 To gvFuGAPBReaders.SelectedRowsCount - 1
            ' Focusing each selected row lets the GetFocusedRowCellValue calls below read that
            ' row's four cells.
            gvFuGAPBReaders.FocusedRowHandle = selRows(i)
            ' Example: with 60 permit and 38 deny entries, selecting five readers adds two,
            ' reaches 100, shows msg0501 and stops. Only those two are removed from the available
            ' list.
            If myGAPBPermitReaderList.Count + myGAPBDenyReaderList.Count >= 100 Then
                MsgBox(msg0501, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit For
            End If

            ' Two separate objects are built from the same four cells: one goes into the permit
            ' list, the other only drives the removal pass below.
            myGAPBPermitReaderList.Add(New AntipassbackReaderList(CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(0))), CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(1))), CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(2))), CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(3)))))
            myNewRederList.Add(New AntipassbackReaderList(CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(0))), CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(1))), CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(2))), CStr(gvFuGAPBReaders.GetFocusedRowCellValue(gvFuGAPBReaders.Columns(3)))))
        Next i

        ' Each added reader is matched by door name, reader name, area and floor rather than by
        ' object identity, because the entries are new copies.
        For i = 0 To myNewRederList.Count - 1

            newReader = myNewRederList(i)

            ' Only one match is removed per added reader, because the loop exits after the first
            ' RemoveAt. The scan runs from the end, so the last matching entry is the one taken
            ' out.
            For nextIndex = myGAPBReaderList.Count - 1 To 0 Step -1
                listReader = myGAPBReaderList(nextIndex)

                If newReader.DoorName = listReader.DoorName And _
                    newReader.ReaderName = listReader.ReaderName And _
                    newReader.DoorLocationArea = listReader.DoorLocationArea And _
                    newReader.DoorLocationFloor = listReader.DoorLocationFloor Then

                    myGAPBReaderList.RemoveAt(nextIndex)

                    Exit For

                End If


            Next nextIndex

        Next

        ' Resetting DataSource to Nothing and back makes the grids pick up the ArrayList changes,
        ' since ArrayList raises no list-change events.
        grdFuGAPBReaders.DataSource = Nothing
        grdFuGAPBPermitReaders.DataSource = Nothing

        grdFuGAPBReaders.DataSource = myGAPBReaderList
        grdFuGAPBPermitReaders.DataSource = myGAPBPermitReaderList

        gvFuGAPBReaders.RefreshData()
        gvFuGAPBPermitReaders.RefreshData()

        ' Column widths are refitted because the rows shown have changed.
        gvFuGAPBReaders.BestFitColumns()
        gvFuGAPBPermitReaders.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Reverse of add: moves the selected permit rows back into myGAPBReaderList and removes one
    ''' matching entry for each from myGAPBPermitReaderList. There is no count limit on this
    ''' direction.
    ''' </summary>
    Private Sub RemoveGlobalAntipassbackPermitReader()

        Dim i As Integer
        Dim nextIndex As Integer
        Dim newReader, listReader As AntipassbackReaderList

        ' Nothing to remove when the permit grid is empty.
        If gvFuGAPBPermitReaders.RowCount <= 0 Then
            Exit Sub
        End If

        Dim myNewRederList As New ArrayList
        Dim selRows As Integer()
        ' Handles are captured before focus is moved row by row, as in add.
        selRows = gvFuGAPBPermitReaders.GetSelectedRows()

        For i = 0 To gvFuGAPBPermitReaders.SelectedRowsCount - 1
            gvFuGAPBPermitReaders.FocusedRowHandle = selRows(i)

            ' Returned readers are appended at the end of the available list, not put back in
            ' their earlier position.
            myGAPBReaderList.Add(New AntipassbackReaderList(CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(0))), CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(1))), CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(2))), CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(3)))))
            myNewRederList.Add(New AntipassbackReaderList(CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(0))), CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(1))), CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(2))), CStr(gvFuGAPBPermitReaders.GetFocusedRowCellValue(gvFuGAPBPermitReaders.Columns(3)))))
        Next i

        ' Matching uses the same four fields as add, so duplicate permit entries with equal fields
        ' lose one copy per selected row.
        For i = 0 To myNewRederList.Count - 1

            newReader = myNewRederList(i)

            ' The scan runs backward and stops at the first match, removing the last matching
            ' permit entry.
            For nextIndex = myGAPBPermitReaderList.Count - 1 To 0 Step -1
                listReader = myGAPBPermitReaderList(nextIndex)

                If newReader.DoorName = listReader.DoorName And _
                    newReader.ReaderName = listReader.ReaderName And _
                    newReader.DoorLocationArea = listReader.DoorLocationArea And _
                    newReader.DoorLocationFloor = listReader.DoorLocationFloor Then

                    myGAPBPermitReaderList.RemoveAt(nextIndex)

                    Exit For

                End If


            Next nextIndex

        Next


        ' Both grids are rebound for the same ArrayList reason as in add.
        grdFuGAPBReaders.DataSource = Nothing
        grdFuGAPBPermitReaders.DataSource = Nothing

        grdFuGAPBReaders.DataSource = myGAPBReaderList
        grdFuGAPBPermitReaders.DataSource = myGAPBPermitReaderList

        gvFuGAPBReaders.RefreshData()
        gvFuGAPBPermitReaders.RefreshData()

        gvFuGAPBReaders.BestFitColumns()
        gvFuGAPBPermitReaders.BestFitColumns()

    End Sub

End Class
