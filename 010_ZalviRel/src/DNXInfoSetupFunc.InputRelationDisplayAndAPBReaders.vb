' Loads the form's input-relation output grids and global anti-passback reader grids from the
' database through cmdExcuteReader, binding ArrayLists of row objects to DevExpress grid views.
' Before refilling, the methods clear the shared ArrayLists and detach their grids, then read rows
' into the lists, close the reader and rebind. DisplayInputRelationOutputGroupInGrid calls
' SetOutputListOfInputRelationOutputGroup to rebuild the full output list before it walks the
' chosen group's outputs and calls SyncInputRelationOutputGroupOutputList for each one. It then
' reads the group's name and input device. ShowGlobalAntipassbackReaders loads the readers
' available for anti-passback and the permit and deny targets of one named reader, then drops from
' the available list any reader already in either group.
Imports System.Data
Imports System.Data.OleDb
Imports CyteTecon.DatabaseHelper
Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"




#End Region
    ''' <summary>
    ''' Rebuilds myInputRelationOutputList with every enabled output, sorted by name, and binds it
    ''' to the output grid. A NULL OutputEnable counts as enabled; only an explicit '0' is left out.
    ''' DisplayInputRelationOutputGroupInGrid calls this on both of its paths, so the full output
    ''' list is rebuilt whenever a group is shown.
    ''' </summary>
    Private Sub SetOutputListOfInputRelationOutputGroup()
        Dim myReader As OleDb.OleDbDataReader
        Dim Query As String
        Query = ""

        'Clear the Arraylist 
        myInputRelationOutputList.Clear()

        ' The grid is detached while the shared ArrayList is rebuilt and reattached at the end. An
        ' ArrayList raises no change events, so rebinding plus RefreshData is what makes the grid
        ' show the new rows.
        grdFuInputRelationOutputList.DataSource = Nothing

        Query = "SELECT * FROM System_Device_Output"
        Query = Query & " WHERE OutputEnable <> N'0' OR OutputEnable IS NULL"
        Query = Query & " ORDER BY OutputName"


        myReader = cmdExcuteReader(Query)
        If myReader.HasRows Then
            While myReader.Read()
                ' Each row becomes one OutputList built from name, area and floor. ToString turns
                ' a DBNull into an empty string, so a NULL area or floor shows as blank instead of
                ' failing.
                myInputRelationOutputList.Add(New OutputList(myReader("OutputName").ToString(), myReader("OutputLocationArea").ToString(), myReader("OutputLocationFloor").ToString()))
            End While
        End If
        myReader.Close()

        grdFuInputRelationOutputList.DataSource = myInputRelationOutputList
        gvFuInputRelationOutputList.RefreshData()
        ' Captions follow column position, not field names, so they depend on the grid generating
        ' the output name, area and floor columns from OutputList in that order.
        gvFuInputRelationOutputList.Columns(0).Caption = grdColOutput
        gvFuInputRelationOutputList.Columns(1).Caption = grdColArea
        gvFuInputRelationOutputList.Columns(2).Caption = grdColFloor

        gvFuInputRelationOutputList.Columns(0).Visible = True
        gvFuInputRelationOutputList.Columns(1).Visible = True
        gvFuInputRelationOutputList.Columns(2).Visible = True

        ' Widths are fitted after the captions are set, so the new captions are taken into
        ' account.
        gvFuInputRelationOutputList.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Shows the outputs of the group named in cmbInputRelationOutputGroupCode, then fills the
    ''' group's name and input device fields. An empty code returns at once and leaves every grid
    ''' and field unchanged.
    ''' </summary>
    Private Sub DisplayInputRelationOutputGroupInGrid()
        Dim myReader As OleDb.OleDbDataReader

        Dim Query As String

        Dim myDoorList As ArrayList
        myDoorList = New ArrayList

        Query = ""
        If cmbInputRelationOutputGroupCode.Text = "" Then Exit Sub

        ' The inner join keeps only group entries whose SystemWorkID, DeviceID and OutputID all
        ' match a row in System_Device_Output, so an entry without a matching output is not
        ' listed. Unlike SetOutputListOfInputRelationOutputGroup, this query applies no
        ' OutputEnable filter.
        Query = "SELECT        Input_Relation_Output_Group_List.InputRelationOutputGroupCode, Input_Relation_Output_Group_List.SystemWorkID, Input_Relation_Output_Group_List.DeviceID, Input_Relation_Output_Group_List.OutputID, "
        Query = Query & "     System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, "
        Query = Query & "     Input_Relation_Output_Group_List.OutputMode, Input_Relation_Output_Group_List.OutputONTime, Input_Relation_Output_Group_List.OutputOFFTime, Input_Relation_Output_Group_List.OutputOperationCount"
        Query = Query & " FROM Input_Relation_Output_Group_List INNER JOIN"
        Query = Query & "     System_Device_Output ON Input_Relation_Output_Group_List.SystemWorkID = System_Device_Output.SystemWorkID AND "
        Query = Query & "     Input_Relation_Output_Group_List.DeviceID = System_Device_Output.DeviceID AND Input_Relation_Output_Group_List.OutputID = System_Device_Output.OutputID"
        ' Single quotes in the code are doubled, so a code such as A'B stays inside one string
        ' literal. Rows are ordered by area, then floor, then name.
        Query = Query & " WHERE InputRelationOutputGroupCode = '" & Replace(cmbInputRelationOutputGroupCode.Text, "'", "''") & "'"
        Query = Query & " ORDER BY OutputLocationArea, OutputLocationFloor, OutputName"

        ' A closed connection returns before any reader is opened. The grids then keep whatever
        ' the previous group left in them.
        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        myReader = cmdExcuteReader(Query)
        ' When rows exist, the group list is emptied and its grid detached before refilling. The
        ' full output list is rebuilt first, so the per-row Sync calls below run after that
        ' rebuild.
        If myReader.HasRows Then

            'Clear the Arraylist 
            myInputRelationOutputGroupOutputList.Clear()
            grdFuInputRelationOutputListOfOutputGroup.DataSource = Nothing
            gvFuInputRelationOutputListOfOutputGroup.RefreshData()

            Call SetOutputListOfInputRelationOutputGroup()

            Dim myOutputActionText As String
            myOutputActionText = ""
            Dim myOutputOnTime As String
            Dim myOutputOffTime As String
            Dim myOutputOperationCount As String
            myOutputOnTime = ""
            myOutputOffTime = ""
            myOutputOperationCount = ""
            ' Each row's OutputMode code becomes display text. The ON time, OFF time and operation
            ' count are kept only for modes that use them: mode 1 keeps the ON time, modes 2, 8
            ' and 9 keep all three, and modes 0 and 3 to 7 blank them. A code outside 0 to 9
            ' matches no Case, so the raw code and raw numbers are shown unchanged.
            While myReader.Read()
                myOutputActionText = myReader("OutputMode").ToString()
                myOutputOnTime = myReader("OutputONTime").ToString()
                myOutputOffTime = myReader("OutputOFFTime").ToString()
                myOutputOperationCount = myReader("OutputOperationCount").ToString()
                Select Case myOutputActionText
                    ' An empty OutputMode, which includes a NULL column, blanks the action and all
                    ' three values.
                    Case ""  'ITEM Removed.
                        myOutputActionText = ""
                        myOutputOnTime = ""
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "0"   'Auto
                        myOutputActionText = itm0061
                        myOutputOnTime = ""
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "1"   'TIMER ON
                        myOutputActionText = itm0062
                        ' The value 65535 is shown as itm1005 in place of a number. Any other
                        ' value gets itm1002 appended, so "30" becomes "30" followed by itm1002.
                        ' IIf evaluates both branches, which makes no difference here because both
                        ' are plain string expressions.
                        myOutputOnTime = IIf(myOutputOnTime = "65535", itm1005, myOutputOnTime & itm1002)
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "2"   'TIMER ON/OFF
                        myOutputActionText = itm0063
                        myOutputOnTime = IIf(myOutputOnTime = "65535", itm1005, myOutputOnTime & itm1002)
                        myOutputOffTime = IIf(myOutputOffTime = "65535", itm1005, myOutputOffTime & itm1002)
                        ' The count uses the itm1004 suffix instead of itm1002, with the same
                        ' 65535 rule. For example, "3" becomes "3" followed by itm1004.
                        myOutputOperationCount = IIf(myOutputOperationCount = "65535", itm1005, myOutputOperationCount & itm1004)
                    Case "3"   'MANUAL ON
                        myOutputActionText = itm0064
                        myOutputOnTime = ""
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "4"   'OFF
                        myOutputActionText = itm0065
                        myOutputOnTime = ""
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "5"   'ON
                        myOutputActionText = itm0066
                        myOutputOnTime = ""
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "6"   'FLASH ON
                        myOutputActionText = itm0067
                        myOutputOnTime = ""
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "7"
                        myOutputActionText = itm0068
                        myOutputOnTime = ""
                        myOutputOffTime = ""
                        myOutputOperationCount = ""
                    Case "8"   'INTERLOCK
                        myOutputActionText = itm0069
                        ' Modes 8 and 9 format their values exactly like mode 2; only the action
                        ' text differs.
                        myOutputOnTime = IIf(myOutputOnTime = "65535", itm1005, myOutputOnTime & itm1002)
                        myOutputOffTime = IIf(myOutputOffTime = "65535", itm1005, myOutputOffTime & itm1002)
                        myOutputOperationCount = IIf(myOutputOperationCount = "65535", itm1005, myOutputOperationCount & itm1004)
                    Case "9"   'GLOBAL
                        myOutputActionText = itm0070
                        myOutputOnTime = IIf(myOutputOnTime = "65535", itm1005, myOutputOnTime & itm1002)
                        myOutputOffTime = IIf(myOutputOffTime = "65535", itm1005, myOutputOffTime & itm1002)
                        myOutputOperationCount = IIf(myOutputOperationCount = "65535", itm1005, myOutputOperationCount & itm1004)
                End Select
                ' The entry stores the translated strings rather than the raw codes, so the grid
                ' shows display text.
                myInputRelationOutputGroupOutputList.Add(New InputRelationOutputGroupList(myReader("OutputName").ToString(), myReader("OutputLocationArea").ToString(), myReader("OutputLocationFloor").ToString(), myOutputActionText, myOutputOnTime, myOutputOffTime, myOutputOperationCount))

                ' Called once per group row with that row's name, area and floor, after
                ' SetOutputListOfInputRelationOutputGroup has rebuilt the full output list above.
                Call SyncInputRelationOutputGroupOutputList(myReader("OutputName").ToString(), myReader("OutputLocationArea").ToString(), myReader("OutputLocationFloor").ToString())


            End While
            ' Rebinding after the loop, followed by RefreshData and BestFitColumns, is what makes
            ' the grid show the new list, since the ArrayList raises no change events.
            grdFuInputRelationOutputListOfOutputGroup.DataSource = myInputRelationOutputGroupOutputList
            gvFuInputRelationOutputListOfOutputGroup.RefreshData()
            gvFuInputRelationOutputListOfOutputGroup.BestFitColumns()
        Else
            ' When the group has no rows, the name box is blanked and the group grid is emptied.
            ' The full output list is still rebuilt, so the output grid is refreshed on this path
            ' too.
            txtInputRelationOutputGroupName.Text = ""

            'Clear the Arraylist 
            myInputRelationOutputGroupOutputList.Clear()
            grdFuInputRelationOutputListOfOutputGroup.DataSource = Nothing
            gvFuInputRelationOutputListOfOutputGroup.RefreshData()

            Call SetOutputListOfInputRelationOutputGroup()


        End If
        ' The first reader is closed on both paths before the header query below runs.
        myReader.Close()

        ' The left outer join keeps the group's header row even when no System_Device_Input row
        ' matches all four keys (SystemWorkID, DeviceID, InputID and InputStatusType). In that
        ' case InputName is NULL and reads as an empty string.
        Query = "SELECT        Input_Relation_Output_Group_Code.InputRelationOutputGroupCode, Input_Relation_Output_Group_Code.InputRelationOutputGroupName, Input_Relation_Output_Group_Code.SystemWorkID, Input_Relation_Output_Group_Code.DeviceID, "
        Query = Query & "     Input_Relation_Output_Group_Code.InputID, Input_Relation_Output_Group_Code.InputStatusType, System_Device_Input.InputName, System_Device_Input.InputLocationArea, System_Device_Input.InputLocationFloor"
        Query = Query & " FROM Input_Relation_Output_Group_Code LEFT OUTER JOIN"
        Query = Query & "     System_Device_Input ON Input_Relation_Output_Group_Code.SystemWorkID = System_Device_Input.SystemWorkID AND "
        Query = Query & "     Input_Relation_Output_Group_Code.DeviceID = System_Device_Input.DeviceID AND Input_Relation_Output_Group_Code.InputID = System_Device_Input.InputID AND "
        Query = Query & "     Input_Relation_Output_Group_Code.InputStatusType = System_Device_Input.InputStatusType"
        Query = Query & " WHERE InputRelationOutputGroupCode = '" & Replace(cmbInputRelationOutputGroupCode.Text, "'", "''") & "'"


        ' A closed connection here returns after the output grids are filled but before the name
        ' and input device are updated.
        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        myReader = cmdExcuteReader(Query)
        If myReader.HasRows Then
            ' If several header rows share the code, each one overwrites the two fields, so the
            ' last row read wins.
            While myReader.Read()
                txtInputRelationOutputGroupName.Text = myReader("InputRelationOutputGroupName").ToString
                ' An input with no name, including one from an unmatched join, shows itm2102
                ' instead of a blank.
                cmbInputRelationOutputGroupInputDevice.Text = IIf(myReader("InputName").ToString = "", itm2102, myReader("InputName").ToString)
            End While
        Else
            ' With no header row, only the input device is reset. The name box keeps its current
            ' value, which the else branch above has already blanked if the group had no outputs.
            cmbInputRelationOutputGroupInputDevice.Text = itm2102
        End If
        myReader.Close()

    End Sub

    ''' <summary>
    ''' Fills three grids for the reader named paReaderName: readers available for global
    ''' anti-passback, readers in its permit group and readers in its deny group. Readers found in
    ''' either group are then removed from the available list by ReaderName, so that list ends with
    ''' readers in neither group.
    ''' </summary>
    Private Sub ShowGlobalAntipassbackReaders(ByVal paReaderName As String)
        Dim myReader As OleDb.OleDbDataReader
        Dim Query As String
        Query = ""
        ' All lists and grids are cleared before the empty-name check. An empty name therefore
        ' leaves all three grids empty rather than showing the previous reader's data.
        myGAPBReaderList.Clear()
        myGAPBPermitReaderList.Clear()
        myGAPBDenyReaderList.Clear()

        grdFuGAPBReaders.DataSource = Nothing
        grdFuGAPBPermitReaders.DataSource = Nothing
        grdFuGAPBDenyReaders.DataSource = Nothing

        gvFuGAPBReaders.RefreshData()
        gvFuGAPBPermitReaders.RefreshData()
        gvFuGAPBDenyReaders.RefreshData()

        If paReaderName = "" Then Exit Sub

        ' The two halves of the UNION select each enabled door's entry reader and its exit reader,
        ' keeping only readers whose ReaderAntipassbackEnable is '1'. A door with a NULL
        ' DoorEnable counts as enabled. UNION also drops duplicate rows, so a reader that is both
        ' the entry and exit reader of one door appears once.
        Query = "                  SELECT System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, "
        Query = Query & "                 System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader_Function.ReaderAntipassbackEnable"
        Query = Query & " FROM System_Device_Door INNER JOIN"
        Query = Query & "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        Query = Query & "             System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID INNER JOIN"
        Query = Query & "             System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND "
        Query = Query & "             System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID And System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"
        Query = Query & " WHERE (System_Device_Door.DoorEnable <> N'0' OR System_Device_Door.DoorEnable IS NULL) AND (System_Device_Reader_Function.ReaderAntipassbackEnable = N'1')"
        Query = Query & " UNION"
        Query = Query & " SELECT  System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, "
        Query = Query & "                 System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader_Function.ReaderAntipassbackEnable"
        Query = Query & " FROM System_Device_Door INNER JOIN"
        Query = Query & "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        Query = Query & "             System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID INNER JOIN"
        Query = Query & "             System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND "
        Query = Query & "             System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID And System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"
        Query = Query & " WHERE (System_Device_Door.DoorEnable <> N'0' OR System_Device_Door.DoorEnable IS NULL) AND (System_Device_Reader_Function.ReaderAntipassbackEnable = N'1')"
        ' The ORDER BY applies to the combined result of both halves, sorting by area, floor, door
        ' name and reader name.
        Query = Query & " ORDER BY"
        Query = Query & "     DoorLocationArea, DoorLocationFloor, DoorName, ReaderName"

        myReader = cmdExcuteReader(Query)

        ' No HasRows check is needed here; Read returns False at once when nothing matched.
        While myReader.Read()
            myGAPBReaderList.Add(New AntipassbackReaderList(myReader("DoorName").ToString(), myReader("ReaderName").ToString(), myReader("DoorLocationArea").ToString(), myReader("DoorLocationFloor").ToString()))
        End While
        myReader.Close()

        grdFuGAPBReaders.DataSource = myGAPBReaderList
        gvFuGAPBReaders.RefreshData()
        gvFuGAPBReaders.BestFitColumns()

        ' System_Device_Global_AntiPassback links a source reader (SystemWorkID, DeviceID, DoorID,
        ' ReaderID) to a target reader given by the APB-prefixed keys. The door and reader tables
        ' are joined twice; the _1 aliases give the target's door, reader and location, read back
        ' under the GAPB column aliases.
        Query = "       SELECT System_Device_Global_AntiPassback.SystemWorkID, System_Device_Global_AntiPassback.DeviceID, System_Device_Global_AntiPassback.DoorID, System_Device_Global_AntiPassback.ReaderID, "
        Query = Query & "     System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea,System_Device_Door.DoorLocationFloor, "
        Query = Query & "     System_Device_Door_1.DoorName AS GAPBDoorName, System_Device_Reader_1.ReaderName AS GAPBReaderName, System_Device_Door_1.DoorLocationArea AS GAPBDoorLocationArea, System_Device_Door_1.DoorLocationFloor AS GAPBDoorLocationFloor, "
        Query = Query & "     System_Device_Global_AntiPassback.APBPermitDeny"
        Query = Query & " FROM System_Device_Global_AntiPassback INNER JOIN"
        Query = Query & "     System_Device_Door ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Door.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.DeviceID = System_Device_Door.DeviceID AND System_Device_Global_AntiPassback.DoorID = System_Device_Door.DoorID INNER JOIN"
        Query = Query & "     System_Device_Reader ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Reader.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.DeviceID = System_Device_Reader.DeviceID AND System_Device_Global_AntiPassback.ReaderID = System_Device_Reader.ReaderID INNER JOIN"
        Query = Query & "     System_Device_Door AS System_Device_Door_1 ON System_Device_Global_AntiPassback.APBSystemWorkID = System_Device_Door_1.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.APBDeviceID = System_Device_Door_1.DeviceID AND System_Device_Global_AntiPassback.APBDoorID = System_Device_Door_1.DoorID INNER JOIN"
        Query = Query & "     System_Device_Reader AS System_Device_Reader_1 ON System_Device_Global_AntiPassback.APBSystemWorkID = System_Device_Reader_1.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.APBDeviceID = System_Device_Reader_1.DeviceID AND System_Device_Global_AntiPassback.APBReaderID = System_Device_Reader_1.ReaderID"
        Query = Query & " WHERE"
        ' The source reader is matched by ReaderName, not by ID, so links from every reader
        ' sharing that name are included. The value 'P' selects the permit links.
        Query = Query & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "' AND System_Device_Global_AntiPassback.APBPermitDeny = N'P'"
        Query = Query & " ORDER BY"
        Query = Query & "     GAPBDoorName, GAPBReaderName, GAPBDoorLocationArea, GAPBDoorLocationFloor"


        myReader = cmdExcuteReader(Query)
        While myReader.Read()
            ' Only the target side of each link is stored, so the permit grid lists the readers
            ' this reader is linked to.
            myGAPBPermitReaderList.Add(New AntipassbackReaderList(myReader("GAPBDoorName").ToString(), myReader("GAPBReaderName").ToString(), myReader("GAPBDoorLocationArea").ToString(), myReader("GAPBDoorLocationFloor").ToString()))
        End While
        myReader.Close()

        grdFuGAPBPermitReaders.DataSource = myGAPBPermitReaderList
        gvFuGAPBPermitReaders.RefreshData()
        gvFuGAPBPermitReaders.BestFitColumns()

        'Delete Item that Already exist in Permit Group
        Dim tmpCounter1 As Integer
        ' Iterating backwards means RemoveAt only shifts entries already visited, so no entry is
        ' skipped. Exit For ends the inner loop once the outer entry is gone, because that index
        ' no longer holds it. For example, with A, B and C where B is permitted, index 1 is
        ' removed and the loop goes on to index 0.
        For tmpCounter1 = myGAPBReaderList.Count - 1 To 0 Step -1
            Dim aPBReaderList As AntipassbackReaderList = myGAPBReaderList(tmpCounter1)
            Dim tmpCounter2 As Integer
            For tmpCounter2 = myGAPBPermitReaderList.Count - 1 To 0 Step -1
                Dim permitReader As AntipassbackReaderList = myGAPBPermitReaderList(tmpCounter2)
                ' Only names are compared, so a reader leaves the available list when any permit
                ' target has the same ReaderName, even on another door.
                If aPBReaderList.ReaderName = permitReader.ReaderName Then
                    myGAPBReaderList.RemoveAt(tmpCounter1)
                    Exit For
                End If
            Next
        Next


        Query = "       SELECT System_Device_Global_AntiPassback.SystemWorkID, System_Device_Global_AntiPassback.DeviceID, System_Device_Global_AntiPassback.DoorID, System_Device_Global_AntiPassback.ReaderID, "
        Query = Query & "     System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea,System_Device_Door.DoorLocationFloor, "
        Query = Query & "     System_Device_Door_1.DoorName AS GAPBDoorName, System_Device_Reader_1.ReaderName AS GAPBReaderName, System_Device_Door_1.DoorLocationArea AS GAPBDoorLocationArea, System_Device_Door_1.DoorLocationFloor AS GAPBDoorLocationFloor, "
        Query = Query & "     System_Device_Global_AntiPassback.APBPermitDeny"
        Query = Query & " FROM System_Device_Global_AntiPassback INNER JOIN"
        Query = Query & "     System_Device_Door ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Door.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.DeviceID = System_Device_Door.DeviceID AND System_Device_Global_AntiPassback.DoorID = System_Device_Door.DoorID INNER JOIN"
        Query = Query & "     System_Device_Reader ON System_Device_Global_AntiPassback.SystemWorkID = System_Device_Reader.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.DeviceID = System_Device_Reader.DeviceID AND System_Device_Global_AntiPassback.ReaderID = System_Device_Reader.ReaderID INNER JOIN"
        Query = Query & "     System_Device_Door AS System_Device_Door_1 ON System_Device_Global_AntiPassback.APBSystemWorkID = System_Device_Door_1.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.APBDeviceID = System_Device_Door_1.DeviceID AND System_Device_Global_AntiPassback.APBDoorID = System_Device_Door_1.DoorID INNER JOIN"
        Query = Query & "     System_Device_Reader AS System_Device_Reader_1 ON System_Device_Global_AntiPassback.APBSystemWorkID = System_Device_Reader_1.SystemWorkID AND "
        Query = Query & "     System_Device_Global_AntiPassback.APBDeviceID = System_Device_Reader_1.DeviceID AND System_Device_Global_AntiPassback.APBReaderID = System_Device_Reader_1.ReaderID"
        Query = Query & " WHERE"
        ' This query matches the permit query above except that 'D' selects the deny links.
        Query = Query & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "' AND System_Device_Global_AntiPassback.APBPermitDeny = N'D'"
        Query = Query & " ORDER BY"
        Query = Query & "     GAPBDoorName, GAPBReaderName, GAPBDoorLocationArea, GAPBDoorLocationFloor"

        myReader = cmdExcuteReader(Query)
        While myReader.Read()
            myGAPBDenyReaderList.Add(New AntipassbackReaderList(myReader("GAPBDoorName").ToString(), myReader("GAPBReaderName").ToString(), myReader("GAPBDoorLocationArea").ToString(), myReader("GAPBDoorLocationFloor").ToString()))
        End While
        myReader.Close()

        grdFuGAPBDenyReaders.DataSource = myGAPBDenyReaderList
        gvFuGAPBDenyReaders.RefreshData()
        gvFuGAPBDenyReaders.BestFitColumns()

        'Delete Item that Already exist in Deny Group
        For tmpCounter1 = myGAPBReaderList.Count - 1 To 0 Step -1
            ' This is the same backward removal as for the permit group, run on the list that pass
            ' already reduced. As a result, a reader in either group ends up out of the available
            ' list.
            Dim aPBReaderList As AntipassbackReaderList = myGAPBReaderList(tmpCounter1)
            Dim tmpCounter2 As Integer
            For tmpCounter2 = myGAPBDenyReaderList.Count - 1 To 0 Step -1
                Dim denyReader As AntipassbackReaderList = myGAPBDenyReaderList(tmpCounter2)
                If aPBReaderList.ReaderName = denyReader.ReaderName Then
                    myGAPBReaderList.RemoveAt(tmpCounter1)
                    Exit For
                End If
            Next
        Next

        ' The available list changed after it was bound near the top, so its view is refreshed and
        ' refitted here; the permit and deny views are refreshed again as well.
        gvFuGAPBReaders.RefreshData()
        gvFuGAPBReaders.BestFitColumns()

        gvFuGAPBPermitReaders.RefreshData()
        gvFuGAPBPermitReaders.BestFitColumns()

        gvFuGAPBDenyReaders.RefreshData()
        gvFuGAPBDenyReaders.BestFitColumns()

        ' Columns are addressed by position and assumed to be door, reader, area, floor in that
        ' order. When a list is empty the view may have no columns. Each view's empty Catch then
        ' leaves that view's captions unset instead of failing the whole refresh.
        Try
            gvFuGAPBReaders.Columns(0).Caption = grdDoor
            gvFuGAPBReaders.Columns(1).Caption = grdReader
            gvFuGAPBReaders.Columns(2).Caption = grdArea
            gvFuGAPBReaders.Columns(3).Caption = grdFloor
        Catch
        End Try

        Try
            gvFuGAPBPermitReaders.Columns(0).Caption = grdDoor
            gvFuGAPBPermitReaders.Columns(1).Caption = grdReader
            gvFuGAPBPermitReaders.Columns(2).Caption = grdArea
            gvFuGAPBPermitReaders.Columns(3).Caption = grdFloor
        Catch
        End Try

        Try
            gvFuGAPBDenyReaders.Columns(0).Caption = grdDoor
            gvFuGAPBDenyReaders.Columns(1).Caption = grdReader
            gvFuGAPBDenyReaders.Columns(2).Caption = grdArea
            gvFuGAPBDenyReaders.Columns(3).Caption = grdFloor
        Catch
        End Try


    End Sub
End Class
