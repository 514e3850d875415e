' Moves readers between an available-readers list and an output group, saves or deletes that group
' in the database, and reloads a stored group into the grids. The Add and Remove routines read the
' selected grid rows, append entries to one in-memory ArrayList and take matching entries out of
' the other, then rebind both grids. DisplayOutputGroupOutputSetUpInGrid queries the stored group
' and fills myOutputGroupList. For each loaded reader it calls SyncReaderListOfOutputGroupList,
' which drops that reader from myReaderListOfOutputGroupList so no reader shows on both sides.
' Readers are matched by reader name, location area and location floor, never by their IDs. The
' classes after the form are plain string holders with a constructor and read-write properties.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports System.Data.OleDb

Imports CyteTecon.DatabaseHelper

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Readers not yet in the group. Add takes entries out of this list and Remove puts them back;
    ''' it is bound to grdFuOutputGroupReaderList.
    ''' </summary>
    ''' <summary>
    ''' Reader and output set-up pairs in the current group, bound to grdFuOutputGroupList and
    ''' written to the database by SaveOutputGroup.
    ''' </summary>


    Private Sub AddOutputSetUpOfOutputGroup()

        ' With no set-up rows there is nothing to attach readers to, so the routine stops before
        ' touching either list.
        If Me.gvFuOutputGroupOutputSetUpList.RowCount <= 0 Then Exit Sub

        ' A focused set-up row whose first column is empty is refused with a message before any
        ' reader is moved, so no group entry is built with a blank set-up system work ID.
        If Me.gvFuOutputGroupOutputSetUpList.GetFocusedRowCellValue(Me.gvFuOutputGroupOutputSetUpList.Columns(0)) = "" Then
            MsgBox(msg0411, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        ' myrow holds grid row handles, not list indexes; r indexes into it.
        Dim r, myrow() As Integer
        Dim mySystemWorkID, myDeviceID, myReaderID, myReaderName As String
        Dim myLocationArea, myLocationFloor As String
        Dim myOutputGroupSystemWorkID, myOutputGroupDeviceID, myOutputGroupSetUpID, myOutputSetUpName As String
        Dim myReader As ReaderList, myReaderList As New ArrayList

        ' The handles are captured before the loop, which then changes the focused row; the loop
        ' walks this fixed array rather than a selection that is being navigated.
        myrow = Me.gvFuOutputGroupReaderList.GetSelectedRows

        ' The set-up identity is read once from the focused set-up row and copied into every
        ' reader entry added in this call, so all selected readers join the same set-up.
        myOutputGroupSystemWorkID = Me.gvFuOutputGroupOutputSetUpList.GetFocusedRowCellValue(Me.gvFuOutputGroupOutputSetUpList.Columns(0))
        myOutputGroupDeviceID = Me.gvFuOutputGroupOutputSetUpList.GetFocusedRowCellValue(Me.gvFuOutputGroupOutputSetUpList.Columns(1))
        myOutputSetUpName = Me.gvFuOutputGroupOutputSetUpList.GetFocusedRowCellValue(Me.gvFuOutputGroupOutputSetUpList.Columns(2))
        myOutputGroupSetUpID = Me.gvFuOutputGroupOutputSetUpList.GetFocusedRowCellValue(Me.gvFuOutputGroupOutputSetUpList.Columns(3))


        ' Each selected row is focused in turn so the focused-row accessors read it. For example,
        ' handles {2, 5} give r = 0 then r = 1, focusing row 2 and then row 5. Focus is left on
        ' the last selected row afterwards.
        For r = 0 To Me.gvFuOutputGroupReaderList.SelectedRowsCount - 1

            Me.gvFuOutputGroupReaderList.FocusedRowHandle = myrow(r)

            myReaderName = Me.gvFuOutputGroupReaderList.GetFocusedRowCellValue(Me.gvFuOutputGroupReaderList.Columns(0))

            mySystemWorkID = Me.gvFuOutputGroupReaderList.GetFocusedRowCellValue(Me.gvFuOutputGroupReaderList.Columns(1))
            myDeviceID = Me.gvFuOutputGroupReaderList.GetFocusedRowCellValue(Me.gvFuOutputGroupReaderList.Columns(2))
            myReaderID = Me.gvFuOutputGroupReaderList.GetFocusedRowCellValue(Me.gvFuOutputGroupReaderList.Columns(3))
            myLocationArea = Me.gvFuOutputGroupReaderList.GetFocusedRowCellValue(Me.gvFuOutputGroupReaderList.Columns(4))
            myLocationFloor = Me.gvFuOutputGroupReaderList.GetFocusedRowCellValue(Me.gvFuOutputGroupReaderList.Columns(5))

            ' Each selected reader becomes one group entry carrying the reader fields plus the
            ' four set-up fields read above.
            myOutputGroupList.Add(New OutputGroupList(myReaderName, mySystemWorkID, myDeviceID, myReaderID, myLocationArea, myLocationFloor, myOutputGroupSystemWorkID, myOutputGroupDeviceID, myOutputSetUpName, myOutputGroupSetUpID))

            ' A copy is kept in a local scratch list so the matching entries can be removed from
            ' the available list after the loop, when the grid is no longer being read.
            myReaderList.Add(New ReaderList(myReaderName, mySystemWorkID, myDeviceID, myReaderID, myLocationArea, myLocationFloor))
        Next

        ' For each moved reader, the available list is scanned from the end and the first entry
        ' that matches on name, area and floor is removed. Exit For limits this to one removal per
        ' moved reader, so a duplicate entry with the same three values stays.
        For r = 0 To myReaderList.Count - 1
            myReader = myReaderList(r)
            For i = myReaderListOfOutputGroupList.Count - 1 To 0 Step -1
                Dim myReader1 As ReaderList = myReaderListOfOutputGroupList(i)
                If (myReader.ReaderName = myReader1.ReaderName) And (myReader.LocationArea = myReader1.LocationArea) And (myReader.LocationFloor = myReader1.LocationFloor) Then
                    myReaderListOfOutputGroupList.RemoveAt(i)
                    Exit For
                End If
            Next
        Next

        ' An ArrayList raises no list-change notifications, so each grid is cleared and rebound to
        ' pick up the added and removed items.
        Me.grdFuOutputGroupReaderList.DataSource = Nothing
        Me.grdFuOutputGroupList.DataSource = Nothing

        Me.grdFuOutputGroupReaderList.DataSource = myReaderListOfOutputGroupList
        Me.grdFuOutputGroupList.DataSource = myOutputGroupList

        Me.gvFuOutputGroupReaderList.RefreshData()
        Me.gvFuOutputGroupList.RefreshData()

        ' SetOutputGroupGridInitialize runs after both grids are rebound, and BestFitColumns after
        ' it, so column widths are measured on the new data.
        SetOutputGroupGridInitialize()

        Me.gvFuOutputGroupReaderList.BestFitColumns()
        Me.gvFuOutputGroupList.BestFitColumns()

        ' The reader-list click handler is invoked directly with Nothing for sender and arguments,
        ' so whatever it derives from the reader grid is recomputed for the shortened list.
        gvFuOutputGroupReaderList_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Reverses the Add routine: the selected group rows are returned to the available list and
    ''' removed from myOutputGroupList. The set-up selection is not consulted.
    ''' </summary>
    Private Sub RemoveOutputSetUpOfOutputGroup()

        If Me.gvFuOutputGroupList.RowCount <= 0 Then Exit Sub

        Dim myrow(), r As Integer
        Dim myReaderList As New ArrayList
        Dim myReader As ReaderList

        ' Row handles are captured before focus is moved, as in the Add routine.
        myrow = Me.gvFuOutputGroupList.GetSelectedRows

        For r = 0 To Me.gvFuOutputGroupList.SelectedRowsCount - 1

            Me.gvFuOutputGroupList.FocusedRowHandle = myrow(r)

            ' Columns 0 to 5 of the focused group row are passed to the ReaderList constructor in
            ' column order and appended to the available list. The same values go into the local
            ' list on the next line, which is used only for the removal pass below.
            myReaderListOfOutputGroupList.Add(New ReaderList(Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(0)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(1)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(2)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(3)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(4)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(5))))
            myReaderList.Add(New ReaderList(Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(0)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(1)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(2)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(3)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(4)), Me.gvFuOutputGroupList.GetFocusedRowCellValue(Me.gvFuOutputGroupList.Columns(5))))
        Next

        ' For each returned reader, the group list is scanned backwards and only the first entry
        ' that matches on ReaderName, LocationArea and LocationFloor is removed.
        For r = 0 To myReaderList.Count - 1
            myReader = myReaderList(r)
            For i = myOutputGroupList.Count - 1 To 0 Step -1
                Dim myReader1 As OutputGroupList = myOutputGroupList(i)
                If (myReader.ReaderName = myReader1.ReaderName) And (myReader.LocationArea = myReader1.LocationArea) And (myReader.LocationFloor = myReader1.LocationFloor) Then
                    myOutputGroupList.RemoveAt(i)
                    Exit For
                End If
            Next
        Next

        ' Both grids are unbound and rebound because the ArrayLists do not notify the grids of
        ' changes.
        Me.grdFuOutputGroupReaderList.DataSource = Nothing
        Me.grdFuOutputGroupList.DataSource = Nothing

        Me.grdFuOutputGroupReaderList.DataSource = myReaderListOfOutputGroupList
        Me.grdFuOutputGroupList.DataSource = myOutputGroupList

        Me.gvFuOutputGroupReaderList.RefreshData()
        Me.gvFuOutputGroupList.RefreshData()

        SetOutputGroupGridInitialize()

        Me.gvFuOutputGroupReaderList.BestFitColumns()
        Me.gvFuOutputGroupList.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Returns False without any database write when ValidCheckOutputGroup fails. Otherwise it
    ''' inserts one header row and then one list row per data row of gvFuOutputGroupList. It issues
    ''' no DELETE, so rows already stored under the same code remain unless removed separately, for
    ''' example by DeleteOutputGroup.
    ''' </summary>
    Private Function SaveOutputGroup(ByVal paOutputGroupID As String, ByVal paOutputGroupName As String) As Boolean

        Dim mySQL As String = ""
        SaveOutputGroup = False

        Dim r As Integer
        Dim mySystemWorkID, myDeviceID, myReaderID, myReaderName As String
        Dim myLocationArea, myLocationFloor As String
        Dim myOutputControlSystemWorkID, myOutputControlDeviceID, myOutputControlID, myOutputName As String

        ' Validation runs first, so the code and name boxes are checked before the header INSERT
        ' is built.
        If ValidCheckOutputGroup() = False Then Exit Function

        mySQL = "INSERT INTO System_Device_Output_Group_Code"
        mySQL = mySQL & " (OutputGroupCode, OutputGroupName)"
        mySQL = mySQL & " VALUES("
        ' Replace doubles every single quote so the value stays inside the N'...' literal. For
        ' example, A'1 becomes N'A''1'. The N prefix makes the server treat the literal as
        ' Unicode.
        mySQL = mySQL & "N'" & Replace(paOutputGroupID, "'", "''") & "',"
        mySQL = mySQL & "N'" & Replace(paOutputGroupName, "'", "''") & "')"

        cmdExcuteNonQuery(mySQL)

        ' DataRowCount counts data rows only. The loop passes r as the row handle, which addresses
        ' data rows 0 to DataRowCount - 1.
        For r = 0 To Me.gvFuOutputGroupList.DataRowCount - 1

            ' Columns are read by position, not by field name, so reordering columns 0 to 9 in the
            ' grid changes what is written to each database field.
            mySystemWorkID = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(0)).ToString
            myDeviceID = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(1)).ToString
            myReaderID = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(2)).ToString
            myReaderName = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(3)).ToString

            myLocationArea = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(4)).ToString
            myLocationFloor = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(5)).ToString

            myOutputControlSystemWorkID = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(6)).ToString
            myOutputControlDeviceID = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(7)).ToString
            myOutputControlID = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(8)).ToString

            myOutputName = Me.gvFuOutputGroupList.GetRowCellValue(r, Me.gvFuOutputGroupList.Columns(9)).ToString

            ' Only the group code, reader keys and set-up keys are stored. Reader name, location
            ' and set-up name are read above but are not part of the INSERT.
            mySQL = "INSERT INTO System_Device_Output_Group_List"
            mySQL = mySQL & " (OutputGroupCode, SystemWorkID, DeviceID, ReaderID, OutputGroupSystemWorkID, OutputGroupDeviceID, OutputSetUpID)"
            mySQL = mySQL & " VALUES("
            ' The group code for list rows is taken from cmbFuOutputGroupCode.Text, while the
            ' header row used paOutputGroupID.
            mySQL = mySQL & "N'" & Replace(Me.cmbFuOutputGroupCode.Text, "'", "''") & "',"
            mySQL = mySQL & "N'" & Replace(mySystemWorkID, "'", "''") & "',"
            mySQL = mySQL & "N'" & Replace(myDeviceID, "'", "''") & "',"
            mySQL = mySQL & "N'" & Replace(myReaderID, "'", "''") & "',"
            mySQL = mySQL & "N'" & Replace(myOutputControlSystemWorkID, "'", "''") & "',"
            mySQL = mySQL & "N'" & Replace(myOutputControlDeviceID, "'", "''") & "',"
            mySQL = mySQL & "N'" & Replace(myOutputControlID, "'", "''") & "')"

            cmdExcuteNonQuery(mySQL)

        Next

        ' True is set only after the loop has issued every INSERT.
        SaveOutputGroup = True

    End Function

    ''' <summary>
    ''' Deletes the header row and then every list row stored under the code. It returns True once
    ''' both statements have been issued.
    ''' </summary>
    Private Function DeleteOutputGroup(ByVal paOutputGroupID As String) As Boolean

        Dim mySQL As String = ""
        DeleteOutputGroup = False

        mySQL = "DELETE FROM System_Device_Output_Group_Code"
        mySQL = mySQL & " WHERE OutputGroupCode = N'" & Replace(paOutputGroupID, "'", "''") & "'"

        cmdExcuteNonQuery(mySQL)

        mySQL = "DELETE FROM System_Device_Output_Group_List"
        mySQL = mySQL & " WHERE OutputGroupCode = N'" & Replace(paOutputGroupID, "'", "''") & "'"

        cmdExcuteNonQuery(mySQL)

        DeleteOutputGroup = True

    End Function

    ''' <summary>
    ''' Checks both fields on every call, so a form with both fields empty gets an error mark on
    ''' each. Focus ends on txtFuOutputGroupName, because that check runs last.
    ''' </summary>
    Private Function ValidCheckOutputGroup() As Boolean

        ValidCheckOutputGroup = True

        ' Marks from an earlier validation are cleared first, so a field fixed since then loses
        ' its mark.
        ErrorProvider.Clear()

        If Me.cmbFuOutputGroupCode.Text = "" Then

            ValidCheckOutputGroup = False
            Me.cmbFuOutputGroupCode.Focus()

            ' The single-space message is non-empty, so ErrorProvider shows its icon next to the
            ' field, with a blank tooltip.
            ErrorProvider.SetError(Me.cmbFuOutputGroupCode, " ")

        End If

        If Me.txtFuOutputGroupName.Text = "" Then

            ValidCheckOutputGroup = False
            Me.txtFuOutputGroupName.Focus()

            ErrorProvider.SetError(Me.txtFuOutputGroupName, " ")

        End If

    End Function

    ''' <summary>
    ''' Reloads a stored group. It resets the reader list and the set-up list, queries the group's
    ''' readers with their door locations and set-up names, and fills myOutputGroupList. Each loaded
    ''' reader is then removed from the available list.
    ''' </summary>
    Private Sub DisplayOutputGroupOutputSetUpInGrid(ByVal paOutputGroupID As String)

        Dim myDataReader As OleDbDataReader
        Dim mySQL As String = ""

        Dim myList As New ArrayList

        ' SetReaderListOfOutputGroup runs before the query. The readers found for the group are
        ' then taken out of myReaderListOfOutputGroupList one at a time by
        ' SyncReaderListOfOutputGroupList.
        SetReaderListOfOutputGroup()

        Me.grdFuOutputGroupOutputSetUpList.DataSource = Nothing
        Me.gvFuOutputGroupOutputSetUpList.RefreshData()

        ' myOutputSetUpListOfOutputGroup is emptied here, and the set-up grid is left unbound by
        ' the line above.
        myOutputSetUpListOfOutputGroup.Clear()

        ' The query is a UNION of two selects wrapped in a derived table named OUTPUTGROUP, so the
        ' ORDER BY applies to the combined rows.
        mySQL = "SELECT * FROM ("

        mySQL = mySQL + " SELECT  System_Device_Output_Group_Code.OutputGroupCode, System_Device_Output_Group_Code.OutputGroupName, System_Device_Output_Group_List.SystemWorkID, " & _
                        "                 System_Device_Output_Group_List.DeviceID, System_Device_Output_Group_List.ReaderID, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea," & _
                        "                 System_Device_Door.DoorLocationFloor, System_Device_Output_Group_List.OutputGroupSystemWorkID, System_Device_Output_Group_List.OutputGroupDeviceID," & _
                        "                 System_Device_Output_Group_List.OutputSetUpID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpName"


        ' In this first half, a reader is joined to a door through DoorEntryReader, which gives it
        ' that door's area and floor. A reader that is no door's entry reader produces no row
        ' here.
        mySQL = mySQL + " FROM System_Device_Output_Group_Set_Up_Code INNER JOIN" & _
                        "             System_Device_Output_Group_List INNER JOIN System_Device_Door INNER JOIN" & _
                        "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND " & _
                        "             System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID ON System_Device_Output_Group_List.SystemWorkID = System_Device_Reader.SystemWorkID AND " & _
                        "             System_Device_Output_Group_List.DeviceID = System_Device_Reader.DeviceID AND System_Device_Output_Group_List.ReaderID = System_Device_Reader.ReaderID ON " & _
                        "             System_Device_Output_Group_Set_Up_Code.SystemWorkID = System_Device_Output_Group_List.OutputGroupSystemWorkID AND " & _
                        "             System_Device_Output_Group_Set_Up_Code.DeviceID = System_Device_Output_Group_List.OutputGroupDeviceID AND " & _
                        "             System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID = System_Device_Output_Group_List.OutputSetUpID INNER JOIN" & _
                        "             System_Device_Output_Group_Code ON System_Device_Output_Group_List.OutputGroupCode = System_Device_Output_Group_Code.OutputGroupCode"

        mySQL = mySQL & " WHERE System_Device_Output_Group_List.OutputGroupCode = N'" & Replace(paOutputGroupID, "'", "''") & "'"

        mySQL = mySQL & " UNION"

        ' The second select is identical except that it joins through DoorExitReader. UNION
        ' removes rows that come out identical from both halves.
        mySQL = mySQL + " SELECT  System_Device_Output_Group_Code.OutputGroupCode, System_Device_Output_Group_Code.OutputGroupName, System_Device_Output_Group_List.SystemWorkID, " & _
                        "                 System_Device_Output_Group_List.DeviceID, System_Device_Output_Group_List.ReaderID, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea," & _
                        "                 System_Device_Door.DoorLocationFloor, System_Device_Output_Group_List.OutputGroupSystemWorkID, System_Device_Output_Group_List.OutputGroupDeviceID," & _
                        "                 System_Device_Output_Group_List.OutputSetUpID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpName"


        mySQL = mySQL + " FROM System_Device_Output_Group_Set_Up_Code INNER JOIN" & _
                        "             System_Device_Output_Group_List INNER JOIN System_Device_Door INNER JOIN" & _
                        "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND " & _
                        "             System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID ON System_Device_Output_Group_List.SystemWorkID = System_Device_Reader.SystemWorkID AND " & _
                        "             System_Device_Output_Group_List.DeviceID = System_Device_Reader.DeviceID AND System_Device_Output_Group_List.ReaderID = System_Device_Reader.ReaderID ON " & _
                        "             System_Device_Output_Group_Set_Up_Code.SystemWorkID = System_Device_Output_Group_List.OutputGroupSystemWorkID AND " & _
                        "             System_Device_Output_Group_Set_Up_Code.DeviceID = System_Device_Output_Group_List.OutputGroupDeviceID AND " & _
                        "             System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID = System_Device_Output_Group_List.OutputSetUpID INNER JOIN" & _
                        "             System_Device_Output_Group_Code ON System_Device_Output_Group_List.OutputGroupCode = System_Device_Output_Group_Code.OutputGroupCode"

        mySQL = mySQL & " WHERE System_Device_Output_Group_List.OutputGroupCode = N'" & Replace(paOutputGroupID, "'", "''") & "'"

        mySQL = mySQL & ") AS OUTPUTGROUP"

        ' Rows come back sorted by area, then floor, then reader name, and myOutputGroupList keeps
        ' that order.
        mySQL = mySQL & " ORDER BY DoorLocationArea, DoorLocationFloor, ReaderName"

        ' A closed connection ends the routine after the set-up grid and set-up list have already
        ' been cleared, but before myOutputGroupList or the group grid are changed.
        If gDatabaseConnection.State = ConnectionState.Closed Then

            Exit Sub

        End If

        myDataReader = cmdExcuteReader(mySQL)

        ' When the query returns no rows, myOutputGroupList is emptied and txtFuOutputGroupName
        ' keeps whatever it held before.
        If myDataReader.HasRows Then

            ' The group list is cleared and its grid unbound while rows are read, so the grid is
            ' not bound to a list that is being filled.
            myOutputGroupList.Clear()

            Me.grdFuOutputGroupList.DataSource = Nothing
            Me.gvFuOutputGroupList.RefreshData()
            Me.gvFuOutputGroupList.BestFitColumns()

            Do While myDataReader.Read

                Dim mySystemWorkID, myDeviceID, myOutputSetUpID, myOutputSetUpName As String
                Dim myLocationArea, myLocationFloor As String
                Dim myOutputGroupSystemWorkID, myOutputGroupDeviceID, myReaderID, myReaderName As String

                mySystemWorkID = myDataReader("SystemWorkID").ToString
                myDeviceID = myDataReader("DeviceID").ToString
                myReaderID = myDataReader("ReaderID").ToString
                myReaderName = myDataReader("ReaderName").ToString
                myLocationArea = myDataReader("DoorLocationArea").ToString
                myLocationFloor = myDataReader("DoorLocationFloor").ToString
                myOutputGroupSystemWorkID = myDataReader("OutputGroupSystemWorkID").ToString
                myOutputGroupDeviceID = myDataReader("OutputGroupDeviceID").ToString
                myOutputSetUpID = myDataReader("OutputSetUpID").ToString
                myOutputSetUpName = myDataReader("OutputGroupSetUpName").ToString

                ' The name box is overwritten on every row, so it ends up holding the group name
                ' from the last row read.
                Me.txtFuOutputGroupName.Text = myDataReader("OutputGroupName").ToString

                ' Fields are passed in the order SystemWorkID, DeviceID, ReaderID, ReaderName,
                ' area, floor, then the three set-up keys and the set-up name.
                myOutputGroupList.Add(New OutputGroupList(myDataReader("SystemWorkID").ToString, myDataReader("DeviceID").ToString, myDataReader("ReaderID").ToString, myDataReader("ReaderName").ToString, myDataReader("DoorLocationArea").ToString, myDataReader("DoorLocationFloor").ToString, myDataReader("OutputGroupSystemWorkID").ToString, myDataReader("OutputGroupDeviceID").ToString, myDataReader("OutputSetUpID").ToString, myDataReader("OutputGroupSetUpName").ToString))

                ' Called once per row, so the reader grid is rebound once for every loaded reader.
                SyncReaderListOfOutputGroupList(myDataReader("ReaderName").ToString, myDataReader("DoorLocationArea").ToString, myDataReader("DoorLocationFloor").ToString)

            Loop

            Me.grdFuOutputGroupList.DataSource = myOutputGroupList
            Me.gvFuOutputGroupList.RefreshData()
            Me.gvFuOutputGroupList.BestFitColumns()


        Else

            myOutputGroupList.Clear()

            Me.grdFuOutputGroupList.DataSource = Nothing
            Me.grdFuOutputGroupList.DataSource = myOutputGroupList
            Me.gvFuOutputGroupList.RefreshData()

        End If

        ' The reader is closed before the reader grid is rebound, in both the has-rows and no-rows
        ' cases.
        myDataReader.Close()

        ' The reader grid is rebound even when the query returned no rows, so it then shows the
        ' list exactly as SetReaderListOfOutputGroup left it.
        Me.grdFuOutputGroupReaderList.DataSource = myReaderListOfOutputGroupList
        Me.gvFuOutputGroupReaderList.RefreshData()
        Me.gvFuOutputGroupReaderList.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Scans from the end and removes only the first entry that matches on name, area and floor, so
    ''' one call takes out at most one reader. With no match the list is unchanged, but the reader
    ''' grid is still unbound and rebound.
    ''' </summary>
    Private Sub SyncReaderListOfOutputGroupList(ByVal paReaderName As String, ByVal paLocationArea As String, ByVal paLocationFloor As String)

        For i = myReaderListOfOutputGroupList.Count - 1 To 0 Step -1

            Dim myReader As ReaderList
            myReader = myReaderListOfOutputGroupList(i)

            If (paReaderName = myReader.ReaderName) And (paLocationArea = myReader.LocationArea) And (paLocationFloor = myReader.LocationFloor) Then

                myReaderListOfOutputGroupList.RemoveAt(i)

                Exit For

            End If

        Next

        Me.grdFuOutputGroupReaderList.DataSource = Nothing
        Me.grdFuOutputGroupReaderList.DataSource = myReaderListOfOutputGroupList

        Me.gvFuOutputGroupReaderList.RefreshData()
        Me.gvFuOutputGroupReaderList.BestFitColumns()

    End Sub

End Class

#Region "Output Format"

''' <summary>
''' Holds one output's name, area and floor as strings. The constructor sets all three, and each
''' property reads or replaces its field with no checks.
''' </summary>
Class DoorLockList

    Private _OutputName As String
    Private _OutputLocationArea As String
    Private _OutputLocationFloor As String

    Sub New(ByVal OutputName As String, ByVal OutputLocationArea As String, ByVal OutputLocationFloor As String)

        _OutputName = OutputName
        _OutputLocationArea = OutputLocationArea
        _OutputLocationFloor = OutputLocationFloor

    End Sub

    Public Property OutputName() As String
        Set(ByVal Value As String)
            _OutputName = Value
        End Set
        Get
            Return _OutputName
        End Get
    End Property

    Public Property OutputLocationArea() As String
        Set(ByVal Value As String)
            _OutputLocationArea = Value
        End Set
        Get
            Return _OutputLocationArea
        End Get
    End Property

    Public Property OutputLocationFloor() As String
        Set(ByVal Value As String)
            _OutputLocationFloor = Value
        End Set
        Get
            Return _OutputLocationFloor
        End Get
    End Property

End Class

''' <summary>
''' Has the same three string fields and unchecked properties as DoorLockList.
''' </summary>
Class FireDoorLockGroupList

    Private _OutputName As String
    Private _OutputLocationArea As String
    Private _OutputLocationFloor As String

    Sub New(ByVal OutputName As String, ByVal OutputLocationArea As String, ByVal OutputLocationFloor As String)

        _OutputName = OutputName
        _OutputLocationArea = OutputLocationArea
        _OutputLocationFloor = OutputLocationFloor

    End Sub

    Public Property OutputName() As String
        Set(ByVal Value As String)
            _OutputName = Value
        End Set
        Get
            Return _OutputName
        End Get
    End Property

    Public Property OutputLocationArea() As String
        Set(ByVal Value As String)
            _OutputLocationArea = Value
        End Set
        Get
            Return _OutputLocationArea
        End Get
    End Property

    Public Property OutputLocationFloor() As String
        Set(ByVal Value As String)
            _OutputLocationFloor = Value
        End Set
        Get
            Return _OutputLocationFloor
        End Get
    End Property

End Class

''' <summary>
''' Has the same output name, area and floor fields, stored unchanged as given to the constructor.
''' </summary>
Class OutputList

    Private _OutputName As String
    Private _OutputLocationArea As String
    Private _OutputLocationFloor As String

    Sub New(ByVal OutputName As String, ByVal OutputLocationArea As String, ByVal OutputLocationFloor As String)

        _OutputName = OutputName
        _OutputLocationArea = OutputLocationArea
        _OutputLocationFloor = OutputLocationFloor

    End Sub

    Public Property OutputName() As String
        Set(ByVal Value As String)
            _OutputName = Value
        End Set
        Get
            Return _OutputName
        End Get
    End Property

    Public Property OutputLocationArea() As String
        Set(ByVal Value As String)
            _OutputLocationArea = Value
        End Set
        Get
            Return _OutputLocationArea
        End Get
    End Property

    Public Property OutputLocationFloor() As String
        Set(ByVal Value As String)
            _OutputLocationFloor = Value
        End Set
        Get
            Return _OutputLocationFloor
        End Get
    End Property

End Class

''' <summary>
''' Extends the name, area and floor fields with mode, on time, off time and operation count. All
''' seven are kept as strings, with no parsing or range checks in the constructor or the setters.
''' </summary>
Class InputRelationOutputGroupList

    Private _OutputName As String
    Private _OutputLocationArea As String
    Private _OutputLocationFloor As String

    Private _OutputMode As String
    Private _OutputONTime As String
    Private _OutputOFFTime As String
    Private _OutputOperationCount As String

    Sub New(ByVal OutputName As String, ByVal OutputLocationArea As String, ByVal OutputLocationFloor As String, ByVal OutputMode As String, ByVal OutputONTime As String, ByVal OutputOFFTime As String, ByVal OutputOperationCount As String)

        _OutputName = OutputName
        _OutputLocationArea = OutputLocationArea
        _OutputLocationFloor = OutputLocationFloor

        _OutputMode = OutputMode
        _OutputONTime = OutputONTime
        _OutputOFFTime = OutputOFFTime
        _OutputOperationCount = OutputOperationCount

    End Sub

    Public Property OutputName() As String
        Set(ByVal Value As String)
            _OutputName = Value
        End Set
        Get
            Return _OutputName
        End Get
    End Property

    Public Property OutputLocationArea() As String
        Set(ByVal Value As String)
            _OutputLocationArea = Value
        End Set
        Get
            Return _OutputLocationArea
        End Get
    End Property

    Public Property OutputLocationFloor() As String
        Set(ByVal Value As String)
            _OutputLocationFloor = Value
        End Set
        Get
            Return _OutputLocationFloor
        End Get
    End Property

    Public Property OutputMode() As String
        Set(ByVal Value As String)
            _OutputMode = Value
        End Set
        Get
            Return _OutputMode
        End Get
    End Property

    Public Property OutputONTime() As String
        Set(ByVal Value As String)
            _OutputONTime = Value
        End Set
        Get
            Return _OutputONTime
        End Get
    End Property

    Public Property OutputOFFTime() As String
        Set(ByVal Value As String)
            _OutputOFFTime = Value
        End Set
        Get
            Return _OutputOFFTime
        End Get
    End Property

    Public Property OutputOperationCount() As String
        Set(ByVal Value As String)
            _OutputOperationCount = Value
        End Set
        Get
            Return _OutputOperationCount
        End Get
    End Property

End Class

''' <summary>
''' Holds a door name, reader name and the door's area and floor as strings, each settable after
''' construction without validation.
''' </summary>
Class AntipassbackReaderList

    Private _DoorName As String
    Private _ReaderName As String
    Private _DoorLocationArea As String
    Private _DoorLocationFloor As String

    Sub New(ByVal DoorName As String, ByVal ReaderName As String, ByVal DoorLocationArea As String, ByVal DoorLocationFloor As String)

        _DoorName = DoorName
        _ReaderName = ReaderName
        _DoorLocationArea = DoorLocationArea
        _DoorLocationFloor = DoorLocationFloor

    End Sub

    Public Property DoorName() As String
        Set(ByVal Value As String)
            _DoorName = Value
        End Set
        Get
            Return _DoorName
        End Get
    End Property

    Public Property ReaderName() As String
        Set(ByVal Value As String)
            _ReaderName = Value
        End Set
        Get
            Return _ReaderName
        End Get
    End Property

    Public Property DoorLocationArea() As String
        Set(ByVal Value As String)
            _DoorLocationArea = Value
        End Set
        Get
            Return _DoorLocationArea
        End Get
    End Property

    Public Property DoorLocationFloor() As String
        Set(ByVal Value As String)
            _DoorLocationFloor = Value
        End Set
        Get
            Return _DoorLocationFloor
        End Get
    End Property

End Class
#End Region
