' Keeps two setup areas of the form: the readers linked to a reader for global arm and disarm, and
' the outputs set up for a main controller. The reader side moves ReaderInfo entries between
' alGADAReaderList and alGADAArmReaderList and rebinds both grids after each move. Saving looks up
' the reader's door and reader keys, deletes its stored link rows, then inserts one row for each
' reader in the related grid. The output side fills myOutputListOfOutputSetUp with enabled outputs
' first. SetOutputListOfMainOutputController then lists the chosen controller's outputs and
' removes them from that list, so the full list must already be loaded when it runs.
Imports System.Data.OleDb
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.Common

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Global Arm Disarm Variables - GADA"

    ''' <summary>
    ''' Readers that can still be linked, shown in grdFuGADAReaders. Add and Remove move entries
    ''' between this list and alGADAArmReaderList.
    ''' </summary>
    ''' <summary>
    ''' Readers linked to the current reader, bound to grdFuGADARelatedReaders. Add limits it to 100
    ''' entries.
    ''' </summary>

#End Region

#Region "Output Set up Variables - OSU"

    ''' <summary>
    ''' Every enabled output, bound to grdFuOutputSetUpOutputList. Outputs of the chosen main
    ''' controller are removed from it.
    ''' </summary>
    ''' <summary>
    ''' Outputs of the chosen main controller, with mode and timing columns.
    ''' </summary>


#End Region

#Region "Global Arm Disarm Functions"

    ''' <summary>
    ''' Replaces every stored link for the named reader with the readers now in
    ''' gvFuGADARelatedReaders, then reloads the tree list and shows msg0004. If the name cannot be
    ''' resolved to door and reader keys, it returns before any change and shows no message.
    ''' </summary>
    Private Sub SaveGlobalArmDisarmReaders(ByVal paReaderName As String)

        Dim sSql As String = ""
        Dim oReader As OleDbDataReader

        Dim sSystemWorkID As String = ""
        Dim sDeviceID As String
        Dim sDoorID As String
        Dim sReaderID As String

        Dim sRelatedReaderName As String
        Dim sRelatedSystemWorkID As String
        Dim sRelatedDeviceID As String
        Dim sRelatedDoorID As String
        Dim sRelatedReaderID As String
        Dim sRelatedGlobalDeviceID As String


        Dim i As Integer

        sDeviceID = ""
        sDoorID = ""
        sReaderID = ""

        sRelatedReaderName = ""
        sRelatedSystemWorkID = ""
        sRelatedDeviceID = ""
        sRelatedGlobalDeviceID = ""
        sRelatedDoorID = ""
        sRelatedReaderID = ""

        ' A reader belongs to a door as its entry reader or as its exit reader, so two joins are
        ' combined with UNION. The name is matched on either side, with single quotes doubled
        ' inside the literal.
        sSql = "                  SELECT"
        sSql = sSql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        sSql = sSql & " FROM"
        sSql = sSql & "     System_Device_Door INNER JOIN"
        sSql = sSql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
        sSql = sSql & " WHERE"
        sSql = sSql & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"
        sSql = sSql & " UNION"
        sSql = sSql & " SELECT"
        sSql = sSql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        sSql = sSql & " FROM"
        sSql = sSql & "     System_Device_Door INNER JOIN"
        sSql = sSql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
        sSql = sSql & " WHERE"
        sSql = sSql & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"

        oReader = cmdExcuteReader(sSql)

        ' Each row overwrites the previous values, so if the name matches more than one door or
        ' reader, the last row read is used. The query has no ORDER BY, so which row comes last is
        ' left to the database.
        While oReader.Read

            sSystemWorkID = oReader("SystemWorkID").ToString
            sDeviceID = oReader("DeviceID").ToString
            sDoorID = oReader("DoorID").ToString
            sReaderID = oReader("ReaderID").ToString

        End While

        oReader.Close()

        ' An unknown name returns no rows and leaves all four keys as "". The method then exits
        ' before the DELETE, so existing links stay as they are.
        If sSystemWorkID = "" Or sDeviceID = "" Or sDoorID = "" Or sReaderID = "" Then
            Exit Sub
        End If

        ' Old rows are deleted before the inserts, so the saved set is exactly the related grid's
        ' contents. An empty related grid leaves the reader with no links.
        sSql = "DELETE FROM System_Device_Global_Arm_Disarm"
        sSql = sSql & " WHERE SystemWorkID = N'" & sSystemWorkID & "' AND DeviceID = N'" & sDeviceID & "' AND DoorID = N'" & sDoorID & "' AND ReaderID = N'" & sReaderID & "'"

        cmdExcuteNonQuery(sSql)

        ' Column 1 of the related grid holds the reader name, the second ReaderInfo value. Each
        ' name is resolved to keys with the same entry-or-exit lookup as above.
        For i = 0 To gvFuGADARelatedReaders.DataRowCount - 1

            sRelatedReaderName = gvFuGADARelatedReaders.GetRowCellValue(i, gvFuGADARelatedReaders.Columns(1)).ToString

            sSql = "                  SELECT"
            sSql = sSql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderGlobalControllerID, System_Device_Reader.ReaderGlobalReaderID"
            sSql = sSql & " FROM"
            sSql = sSql & "     System_Device_Door INNER JOIN"
            sSql = sSql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
            sSql = sSql & " WHERE"
            sSql = sSql & "     System_Device_Reader.ReaderName = N'" & Replace(sRelatedReaderName, "'", "''") & "'"
            sSql = sSql & " UNION"
            sSql = sSql & " SELECT"
            sSql = sSql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderGlobalControllerID, System_Device_Reader.ReaderGlobalReaderID"
            sSql = sSql & " FROM"
            sSql = sSql & "     System_Device_Door INNER JOIN"
            sSql = sSql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
            sSql = sSql & " WHERE"
            sSql = sSql & "     System_Device_Reader.ReaderName = N'" & Replace(sRelatedReaderName, "'", "''") & "'"

            ' The keys are reset for each related reader, so a name that is not found cannot reuse
            ' the keys of the reader before it.
            sRelatedSystemWorkID = ""
            sRelatedDeviceID = ""
            sRelatedDoorID = ""
            sRelatedReaderID = ""
            sRelatedGlobalDeviceID = ""

            oReader = cmdExcuteReader(sSql)

            While oReader.Read

                sRelatedSystemWorkID = oReader("SystemWorkID").ToString
                sRelatedDeviceID = oReader("DeviceID").ToString
                sRelatedDoorID = oReader("DoorID").ToString
                sRelatedReaderID = oReader("ReaderID").ToString
                sRelatedGlobalDeviceID = oReader("ReaderGlobalControllerID").ToString

            End While

            oReader.Close()

            ' A row is written only when all five keys are non-empty. A related reader with no
            ' ReaderGlobalControllerID is skipped without any message.
            If sRelatedSystemWorkID <> "" And sRelatedDeviceID <> "" And sRelatedDoorID <> "" And sRelatedReaderID <> "" And sRelatedGlobalDeviceID <> "" Then

                sSql = "INSERT INTO System_Device_Global_Arm_Disarm"
                sSql = sSql & " (SystemWorkID, DeviceID, DoorID, ReaderID, RelatedSystemWorkID, RelatedDeviceID, RelatedGlobalDeviceID, RelatedDoorID, RelatedReaderID, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                sSql = sSql & " VALUES("
                sSql = sSql & "N'" & sSystemWorkID & "',"
                sSql = sSql & "N'" & sDeviceID & "',"
                sSql = sSql & "N'" & sDoorID & "',"
                sSql = sSql & "N'" & sReaderID & "',"
                sSql = sSql & "N'" & sRelatedSystemWorkID & "',"
                sSql = sSql & "N'" & sRelatedDeviceID & "',"
                sSql = sSql & "N'" & sRelatedGlobalDeviceID & "',"
                sSql = sSql & "N'" & sRelatedDoorID & "',"
                sSql = sSql & "N'" & sRelatedReaderID & "',"
                ' The update time is stored as text in local 24-hour time with the pattern
                ' yyyy-MM-dd HH:mm:ss. For example, 2:05:09 PM becomes "14:05:09" in the time
                ' part.
                sSql = sSql & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                sSql = sSql & "N'" & Replace(gLoginID, "'", "''") & "',"
                sSql = sSql & "N'127.0.0.1')"

                cmdExcuteNonQuery(sSql)

            End If

        Next

        ' The tree list is reloaded once after all inserts, so it shows the final stored set.
        LoadGlobalArmDisarmTreeList()

        MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")

    End Sub
    ''' <summary>
    ''' Removes every link row whose source is the named reader, then reloads the tree list and
    ''' shows msg0006. The WHERE clause tests only the source columns, so rows that list this reader
    ''' as a related reader are kept.
    ''' </summary>
    Private Sub DeleteGlobalArmDisarmReaders(ByVal paReaderName As String)

        Dim sSql As String = ""
        Dim oReader As OleDbDataReader

        Dim sSystemWorkID As String = ""
        Dim sDeviceID As String
        Dim sDoorID As String
        Dim sReaderID As String

        sDeviceID = ""
        sDoorID = ""
        sReaderID = ""

        sSql = "                  SELECT"
        sSql = sSql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        sSql = sSql & " FROM"
        sSql = sSql & "     System_Device_Door INNER JOIN"
        sSql = sSql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID And System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID"
        sSql = sSql & " WHERE"
        sSql = sSql & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"
        sSql = sSql & " UNION"
        sSql = sSql & " SELECT"
        sSql = sSql & "     System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        sSql = sSql & " FROM"
        sSql = sSql & "     System_Device_Door INNER JOIN"
        sSql = sSql & "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID"
        sSql = sSql & " WHERE"
        sSql = sSql & "     System_Device_Reader.ReaderName = N'" & Replace(paReaderName, "'", "''") & "'"

        ' The lookup is the same entry-or-exit UNION as in the save. The last row read gives the
        ' keys.
        oReader = cmdExcuteReader(sSql)

        While oReader.Read

            sSystemWorkID = oReader("SystemWorkID").ToString
            sDeviceID = oReader("DeviceID").ToString
            sDoorID = oReader("DoorID").ToString
            sReaderID = oReader("ReaderID").ToString

        End While

        oReader.Close()

        ' An unknown reader name leaves the keys empty and ends the method without a delete or a
        ' message.
        If sSystemWorkID = "" Or sDeviceID = "" Or sDoorID = "" Or sReaderID = "" Then
            Exit Sub
        End If

        sSql = "DELETE FROM System_Device_Global_Arm_Disarm"
        sSql = sSql & " WHERE SystemWorkID = N'" & sSystemWorkID & "' AND DeviceID = N'" & sDeviceID & "' AND DoorID = N'" & sDoorID & "' AND ReaderID = N'" & sReaderID & "'"

        cmdExcuteNonQuery(sSql)

        LoadGlobalArmDisarmTreeList()

        MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")

    End Sub
    ''' <summary>
    ''' Moves the selected rows of gvFuGADAReaders into alGADAArmReaderList. It then takes the
    ''' matching entries out of alGADAReaderList and rebinds both grids.
    ''' </summary>
    Private Sub AddGlobalArmDisarmReader()

        Dim tmpReaderList As New ArrayList

        Dim mySelectedRows() As Integer
        Dim i As Integer

        Dim tmpReaderInfo As ReaderInfo

        Dim tmpInt As Integer
        Dim tmpReaderInfoForMove As ReaderInfo

        ' Nothing happens when the list is empty or when the focused row's door cell is empty.
        If gvFuGADAReaders.RowCount <= 0 Then Exit Sub

        If gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(0)) = "" Then
            Exit Sub
        End If

        ' The selected row handles are saved before the loop, because the loop moves the focus to
        ' each row in turn so GetFocusedRowCellValue can read it. The last selected row is left
        ' focused.
        mySelectedRows = gvFuGADAReaders.GetSelectedRows
        For i = 0 To gvFuGADAReaders.SelectedRowsCount - 1

            gvFuGADAReaders.FocusedRowHandle = mySelectedRows(i)

            ' The cap is checked before each add, so alGADAArmReaderList never goes past 100 here.
            ' Rows already moved earlier in this pass are still taken out of alGADAReaderList
            ' and both grids are rebound.
            If alGADAArmReaderList.Count >= 100 Then
                MsgBox(msg0501, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                Exit For
            End If

            alGADAArmReaderList.Add(New ReaderInfo(gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(0)), gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(1)), gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(2)), gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(3))))
            ' A second copy goes into tmpReaderList, so alGADAReaderList is changed only after the
            ' selection loop. While the loop runs, the grid's data source, and so the saved row
            ' handles, stay unchanged.
            tmpReaderList.Add(New ReaderInfo(gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(0)), gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(1)), gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(2)), gvFuGADAReaders.GetFocusedRowCellValue(gvFuGADAReaders.Columns(3))))
        Next

        For i = 0 To tmpReaderList.Count - 1

            tmpReaderInfo = tmpReaderList(i)

            ' The search runs from the end of the list and stops at the first entry with the same
            ' door name and reader name; area and floor are not compared. If two entries share
            ' both names, only one is removed for each moved entry.
            For tmpInt = alGADAReaderList.Count - 1 To 0 Step -1

                tmpReaderInfoForMove = CType(alGADAReaderList(tmpInt), ReaderInfo)

                If tmpReaderInfo.DoorName = tmpReaderInfoForMove.DoorName And tmpReaderInfo.ReaderName = tmpReaderInfoForMove.ReaderName Then
                    alGADAReaderList.RemoveAt(tmpInt)
                    Exit For
                End If
            Next
        Next

        ' ArrayList raises no list-change notifications, so the grids are unbound and bound again
        ' and then refreshed to show the Add and RemoveAt changes.
        grdFuGADARelatedReaders.DataSource = Nothing
        grdFuGADAReaders.DataSource = Nothing

        grdFuGADARelatedReaders.DataSource = alGADAArmReaderList
        grdFuGADAReaders.DataSource = alGADAReaderList

        gvFuGADAReaders.RefreshData()
        gvFuGADARelatedReaders.RefreshData()

        gvFuGADAReaders.BestFitColumns()
        gvFuGADARelatedReaders.BestFitColumns()

        ' Only the available-readers grid gets its column captions reset here.
        gvFuGADAReaders.Columns(0).Caption = grdDoor
        gvFuGADAReaders.Columns(1).Caption = grdReader
        gvFuGADAReaders.Columns(2).Caption = grdArea
        gvFuGADAReaders.Columns(3).Caption = grdFloor

    End Sub
    ''' <summary>
    ''' Mirrors AddGlobalArmDisarmReader in the other direction. It has no 100-entry cap and no
    ''' empty-door check; the only guard is an empty related grid.
    ''' </summary>
    Private Sub RemoveGlobalArmDisarmReader()

        Dim tmpReaderList As New ArrayList

        Dim mySelectedRows() As Integer
        Dim i As Integer

        Dim tmpReaderInfo As ReaderInfo

        Dim tmpInt As Integer
        Dim tmpReaderInfoForMove As ReaderInfo

        If gvFuGADARelatedReaders.RowCount <= 0 Then Exit Sub

        mySelectedRows = gvFuGADARelatedReaders.GetSelectedRows
        For i = 0 To gvFuGADARelatedReaders.SelectedRowsCount - 1

            gvFuGADARelatedReaders.FocusedRowHandle = mySelectedRows(i)

            alGADAReaderList.Add(New ReaderInfo(gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(0)), gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(1)), gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(2)), gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(3))))
            tmpReaderList.Add(New ReaderInfo(gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(0)), gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(1)), gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(2)), gvFuGADARelatedReaders.GetFocusedRowCellValue(gvFuGADARelatedReaders.Columns(3))))
        Next

        For i = 0 To tmpReaderList.Count - 1

            tmpReaderInfo = tmpReaderList(i)

            ' Matching again uses door name and reader name only, from the end of the list, and
            ' removes one entry per moved reader.
            For tmpInt = alGADAArmReaderList.Count - 1 To 0 Step -1

                tmpReaderInfoForMove = CType(alGADAArmReaderList(tmpInt), ReaderInfo)

                If tmpReaderInfo.DoorName = tmpReaderInfoForMove.DoorName And tmpReaderInfo.ReaderName = tmpReaderInfoForMove.ReaderName Then
                    alGADAArmReaderList.RemoveAt(tmpInt)
                    Exit For
                End If
            Next
        Next

        grdFuGADARelatedReaders.DataSource = Nothing
        grdFuGADAReaders.DataSource = Nothing

        ' The grids are rebound after clearing, for the same reason as in
        ' AddGlobalArmDisarmReader.
        grdFuGADARelatedReaders.DataSource = alGADAArmReaderList
        grdFuGADAReaders.DataSource = alGADAReaderList

        gvFuGADARelatedReaders.RefreshData()
        gvFuGADAReaders.RefreshData()

        gvFuGADAReaders.BestFitColumns()
        gvFuGADARelatedReaders.BestFitColumns()

        gvFuGADAReaders.Columns(0).Caption = grdDoor
        gvFuGADAReaders.Columns(1).Caption = grdReader
        gvFuGADAReaders.Columns(2).Caption = grdArea
        gvFuGADAReaders.Columns(3).Caption = grdFloor

    End Sub

#End Region

#Region "Output Set up Functions"

    ''' <summary>
    ''' Resets the output setup page: it unbinds the three grids, empties their lists, clears the
    ''' name, controller and code inputs, and then reloads everything.
    ''' </summary>
    Private Sub ClearOutputSetUpItems()

        grdFuOutputSetUpOutputList.DataSource = Nothing
        gvFuOutputSetUpOutputList.RefreshData()

        grdFuOutputSetUpOutputListOfOutputSetUpLocal.DataSource = Nothing
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.RefreshData()

        grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = Nothing
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()

        myOutputListOfOutputSetUp.Clear()
        myLocalOutputListOfOutputSetUp.Clear()
        myGlobalOutputListOfOutputSetUp.Clear()

        txtFuOutputSetUpName.Text = ""
        cmbFuOutputSetUpController.Text = ""
        cmbFuOutputSetUpCode.Text = ""

        ' SetOutputListOfOutputSetup refills the full output list before the grid initialization
        ' runs. The tree list is reloaded last.
        LoadOutputSetupItemList()
        SetOutputListOfOutputSetup()
        SetOutputSetUpGridInitialize()

        LoadOutputSetUpTreeList()

    End Sub
    ''' <summary>
    ''' Rebuilds myOutputListOfOutputSetUp from the database with every enabled output, sorted by
    ''' name, and binds it to grdFuOutputSetUpOutputList with localized captions.
    ''' </summary>
    Private Sub SetOutputListOfOutputSetup()

        Dim sSql As String = ""
        Dim tmpReader As OleDbDataReader

        myOutputListOfOutputSetUp.Clear()

        grdFuOutputSetUpOutputList.DataSource = Nothing
        gvFuOutputSetUpOutputList.RefreshData()

        sSql = "SELECT * FROM System_Device_Output"
        ' A NULL value fails a <> test in SQL, so IS NULL is tested on its own. Values such as '1'
        ' or NULL are listed; only '0' is left out.
        sSql = sSql & " WHERE OutputEnable <> N'0' OR OutputEnable IS NULL"
        sSql = sSql & " ORDER BY OutputName"
        tmpReader = cmdExcuteReader(sSql)

        ' With no rows the list stays empty, and the grid is still bound and captioned.
        If tmpReader.HasRows Then
            Do While tmpReader.Read
                myOutputListOfOutputSetUp.Add(New OutputList(tmpReader("OutputName").ToString, tmpReader("OutputLocationArea").ToString, tmpReader("OutputLocationFloor").ToString))
            Loop
        End If
        tmpReader.Close()

        grdFuOutputSetUpOutputList.DataSource = myOutputListOfOutputSetUp

        gvFuOutputSetUpOutputList.RefreshData()

        gvFuOutputSetUpOutputList.Columns(0).Caption = grdColOutput
        gvFuOutputSetUpOutputList.Columns(1).Caption = grdColArea
        gvFuOutputSetUpOutputList.Columns(2).Caption = grdColFloor

        gvFuOutputSetUpOutputList.Columns(0).Visible = True
        gvFuOutputSetUpOutputList.Columns(1).Visible = True
        gvFuOutputSetUpOutputList.Columns(2).Visible = True

        gvFuOutputSetUpOutputList.BestFitColumns()

    End Sub
    ''' <summary>
    ''' Loads the outputs of the controller named paMainController into
    ''' myLocalOutputListOfOutputSetUp with default mode and empty timing. It then removes the same
    ''' outputs from myOutputListOfOutputSetUp so one output does not show in both grids. Outputs
    ''' taken away by an earlier call stay out until SetOutputListOfOutputSetup refills the full
    ''' list.
    ''' </summary>
    Private Sub SetOutputListOfMainOutputController(ByVal paMainController As String)

        Dim sSql As String = ""
        Dim tmpReader As OleDbDataReader

        Dim tmpOutputList As OutputList
        Dim intCount As Integer

        Dim tmpInt As Integer
        Dim tmpOutputListForMove As OutputList

        Dim tmpAL As New ArrayList


        myLocalOutputListOfOutputSetUp.Clear()

        grdFuOutputSetUpOutputListOfOutputSetUpLocal.DataSource = Nothing
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.RefreshData()


        sSql = "SELECT System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor"
        sSql = sSql & " FROM System_Device INNER JOIN"
        sSql = sSql & "             System_Device_Output ON System_Device.SystemWorkID = System_Device_Output.SystemWorkID AND System_Device.DeviceID = System_Device_Output.DeviceID"
        ' The controller is matched by DeviceName, so outputs of every device with that name are
        ' included. They are listed in OutputID order rather than by name.
        sSql = sSql & " WHERE System_Device.DeviceName = N'" & Replace(paMainController, "'", "''") & "'"
        sSql = sSql & " ORDER BY OutputID"
        tmpReader = cmdExcuteReader(sSql)

        If tmpReader.HasRows Then
            Do While tmpReader.Read
                ' The seven OutputSetUpList values follow the local grid's column order: output,
                ' area, floor, mode (itm0064 by default), then ON time, OFF time and count, which
                ' start empty.
                myLocalOutputListOfOutputSetUp.Add(New OutputSetUpList(tmpReader("OutputName").ToString, tmpReader("OutputLocationArea").ToString, tmpReader("OutputLocationFloor").ToString, itm0064, "", "", ""))
                ' A plain OutputList copy is kept in tmpAL so it can be compared against the
                ' entries of myOutputListOfOutputSetUp.
                tmpAL.Add(New OutputList(tmpReader("OutputName").ToString, tmpReader("OutputLocationArea").ToString, tmpReader("OutputLocationFloor")))
            Loop
        End If
        tmpReader.Close()


        For intCount = 0 To tmpAL.Count - 1

            tmpOutputList = tmpAL(intCount)

            For tmpInt = myOutputListOfOutputSetUp.Count - 1 To 0 Step -1

                tmpOutputListForMove = CType(myOutputListOfOutputSetUp(tmpInt), OutputList)

                ' An entry matches only when name, area and floor are all equal. At most one entry
                ' is removed for each controller output, searching from the end of the list.
                If tmpOutputList.OutputName = tmpOutputListForMove.OutputName And tmpOutputList.OutputLocationArea = tmpOutputListForMove.OutputLocationArea And tmpOutputList.OutputLocationFloor = tmpOutputListForMove.OutputLocationFloor Then
                    myOutputListOfOutputSetUp.RemoveAt(tmpInt)
                    Exit For
                End If
            Next

        Next


        ' Both lists are ArrayLists without change notifications, so both grids are unbound and
        ' rebound to show the new contents.
        grdFuOutputSetUpOutputListOfOutputSetUpLocal.DataSource = Nothing
        grdFuOutputSetUpOutputList.DataSource = Nothing

        grdFuOutputSetUpOutputListOfOutputSetUpLocal.DataSource = myLocalOutputListOfOutputSetUp
        grdFuOutputSetUpOutputList.DataSource = myOutputListOfOutputSetUp

        gvFuOutputSetUpOutputListOfOutputSetUpLocal.RefreshData()
        gvFuOutputSetUpOutputList.RefreshData()

        gvFuOutputSetUpOutputListOfOutputSetUpLocal.BestFitColumns()
        gvFuOutputSetUpOutputList.BestFitColumns()

        gvFuOutputSetUpOutputList.Columns(0).Caption = grdColOutput
        gvFuOutputSetUpOutputList.Columns(1).Caption = grdColArea
        gvFuOutputSetUpOutputList.Columns(2).Caption = grdColFloor

        ' The local grid gets seven captions, one for each OutputSetUpList value in the order it
        ' is built above.
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(0).Caption = grdColOutput
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(1).Caption = grdColArea
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(2).Caption = grdColFloor
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(3).Caption = grdColOPMode
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(4).Caption = grdColOPONTime
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(5).Caption = grdColOPOFFTime
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(6).Caption = grdColOPCount

    End Sub


#End Region

#Region "Language Label"

#End Region

End Class
