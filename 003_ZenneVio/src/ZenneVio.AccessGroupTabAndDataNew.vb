' Manages access groups, each of which pairs doors with time schedules and is stored in the
' Data_AccessRight_Master and Data_AccessRight_Detail tables. Two form-wide ArrayLists hold the
' working state: myDoorList has the doors still offered, and myAccessRightList has the
' door-schedule entries already picked. Add and remove move entries between these two lists and
' then rebind the grids. Saving writes the master row first, because a new group only gets its ID
' there, and then replaces all detail rows from the grid. Deleting is refused while any cardholder
' still references the group, and both save and delete can push the group to devices afterwards.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports CyteTecon
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonFunctions
Imports CyteTecon.Common
Imports CyteTecon.CardHolderCommonFunctions
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider


Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'MULTI LANGUAGE STRING

    Private Sub AddAccessRightItem()
        ' Pairs every selected door with the schedule focused in gvTimeList and appends each pair
        ' to myAccessRightList. It also removes one matching door from myDoorList, so the door
        ' list shows only doors not yet added.
        Dim rIdx As Integer

        ' With no schedules loaded there is nothing to pair a door with, so the method does
        ' nothing.
        If gvTimeList.RowCount <= 0 Then
            Exit Sub
        End If

        ' A blank schedule name on the focused row is rejected with a warning before either list
        ' is touched.
        If gvTimeList.GetFocusedRowCellValue(gvTimeList.Columns(0)) = "" Then
            MsgBox(msg0028, vbExclamation + vbOKOnly, "VantagePoint")
            Exit Sub
        End If

        Dim pickedDoorList As New ArrayList
        Dim pickedDoor As AccessRightDoorList
        Dim listedDoor As AccessRightDoorList
        Dim i As Integer
        Dim j As Integer

        Dim rowHandleArray() As Integer
        rowHandleArray = gvDoorList.GetSelectedRows

        ' Each selected handle is focused in turn so the GetFocusedRowCellValue calls read that
        ' row, and focus stays on the last selected row afterwards. Door-grid columns 0, 1 and 2
        ' are door name, area and floor, and column 0 of gvTimeList is the schedule name.
        For rIdx = 0 To gvDoorList.SelectedRowsCount - 1
            gvDoorList.FocusedRowHandle = rowHandleArray(rIdx)

            myAccessRightList.Add(New RegisteredAccessRightList(gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(0)), gvTimeList.GetFocusedRowCellValue(gvTimeList.Columns(0)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(1)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(2))))
            pickedDoorList.Add(New AccessRightDoorList(gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(0)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(1)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(2))))
        Next

        ' For each picked door, the last entry in myDoorList that matches on name, area and floor
        ' is removed. Exit For limits this to one removal per pick, and the backward walk keeps
        ' indexes valid for RemoveAt.
        For i = 0 To pickedDoorList.Count - 1
            pickedDoor = pickedDoorList(i)
            For j = myDoorList.Count - 1 To 0 Step -1
                listedDoor = myDoorList(j)
                If pickedDoor.DoorName = listedDoor.DoorName And pickedDoor.DoorLocationArea = listedDoor.DoorLocationArea And pickedDoor.DoorLocationFloor = listedDoor.DoorLocationFloor Then
                    myDoorList.RemoveAt(j)
                    Exit For
                End If
            Next j
        Next i

        ' Unbinding and rebinding makes both grids reread the ArrayLists, which raise no change
        ' notifications of their own.
        grdAccessRightDoorList.DataSource = Nothing
        grdAccessRightList.DataSource = Nothing
        grdAccessRightList.DataSource = myAccessRightList
        grdAccessRightDoorList.DataSource = myDoorList

        gvAccessRightList.RefreshData()
        gvDoorList.RefreshData()

        gvAccessRightList.BestFitColumns()

        ' Captions are set again after every rebind so the localized grdCol strings show.
        gvDoorList.Columns(0).Caption = grdColDoor
        gvDoorList.Columns(1).Caption = grdColArea
        gvDoorList.Columns(2).Caption = grdColFloor

        gvTimeList.Columns(0).Caption = grdColTimeschedule

        gvAccessRightList.Columns(0).Caption = grdColDoor
        gvAccessRightList.Columns(1).Caption = grdColTimeschedule
        gvAccessRightList.Columns(2).Caption = grdColArea
        gvAccessRightList.Columns(3).Caption = grdColFloor

        ' Marks the group's entries as edited; SaveAccessGroupDataNew clears this flag after a
        ' save.
        blnAccessRightDetailModify = True
    End Sub

    ''' <summary>
    ''' Counts cardholders whose first, second or third access-right slot holds the given code. If
    ''' there are any, it calls MakeRegisterCardHolderData for each of them in PersonID order behind
    ''' a wait dialog. Read errors are swallowed, so a failure part way through just ends the loop.
    ''' </summary>
    Private Sub CheckAccessRightOfCardholder(ByVal paAccessRightCode As String)
        Dim strSQL As String = ""
        Dim strTemp As String
        Dim drTemp As OleDbDataReader
        Dim nCnt As Integer = 0
        Dim nIdx As Integer = 0
        Dim blnResult As Boolean

        blnResult = False

        ' The count is read first so the second query is skipped when nobody uses the code, and so
        ' the progress caption has a denominator.
        strSQL = "SELECT Count(*) AS CardholderCount FROM Data_Person_Cardholder"
        strSQL = strSQL & " WHERE IDAccessRightID1 = N'" & Replace(paAccessRightCode, "'", "''") & "' OR IDAccessRightID2 = N'" & Replace(paAccessRightCode, "'", "''") & "' OR IDAccessRightID3 = N'" & Replace(paAccessRightCode, "'", "''") & "'"
        drTemp = cmdExcuteReader(strSQL)

        Try
            While drTemp.Read
                ' The count is read as text and converted to Integer by the assignment.
                nCnt = drTemp("CardholderCount").ToString
            End While
        Catch ex As Exception

        End Try

        drTemp.Close()

        If nCnt > 0 Then
            strSQL = "SELECT * FROM Data_Person_Cardholder"
            strSQL = strSQL & " WHERE IDAccessRightID1 = N'" & Replace(paAccessRightCode, "'", "''") & "' OR IDAccessRightID2 = N'" & Replace(paAccessRightCode, "'", "''") & "' OR IDAccessRightID3 = N'" & Replace(paAccessRightCode, "'", "''") & "'"
            strSQL += " ORDER BY PERSONID"

            drTemp = cmdExcuteReader(strSQL)

            Using dlgWait As New WaitDialogForm(msg0904, msg0901, New Size(1200, 80))
                Try
                    nIdx = 0

                    While drTemp.Read
                        ' Progress is the 1-based row number over the count. For example, the
                        ' third of eight cardholders shows FormatPercent(3 / 8), which is 37.50%.
                        dlgWait.Caption = msg0904 & " (" & FormatPercent((nIdx + 1) / nCnt) & ")"

                        strTemp = ""

                        strTemp = drTemp("PersonID").ToString

                        ' Rows with an empty PersonID are skipped but still advance nIdx, so the
                        ' percentage keeps tracking rows read.
                        If strTemp <> "" Then
                            MakeRegisterCardHolderData(strTemp, "", "")
                        End If

                        nIdx += 1
                    End While
                Catch ex As Exception

                End Try
            End Using

            drTemp.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reverses AddAccessRightItem: each selected entry in gvAccessRightList is taken out of
    ''' myAccessRightList, and its door, area and floor are appended back to myDoorList.
    ''' </summary>
    Private Sub RemoveRegisteredDeviceItem()
        Dim rIdx As Integer

        If gvAccessRightList.RowCount <= 0 Then
            Exit Sub
        End If

        Dim pickedDoorList As New ArrayList
        Dim pickedRowList As New ArrayList
        Dim pickedDoor As AccessRightDoorList
        Dim registeredItem As RegisteredAccessRightList
        Dim i As Integer
        Dim j As Integer

        Dim rowHandleArray() As Integer
        rowHandleArray = gvAccessRightList.GetSelectedRows

        ' pickedRowList holds the bound row objects themselves, in the same order as
        ' pickedDoorList, so index i in both lists refers to the same selection. Access-list
        ' columns are 0 door, 1 schedule, 2 area and 3 floor, and the schedule is not carried back
        ' to the door list.
        For rIdx = 0 To gvAccessRightList.SelectedRowsCount - 1
            gvAccessRightList.FocusedRowHandle = rowHandleArray(rIdx)
            pickedRowList.Add(gvAccessRightList.GetRow(rowHandleArray(rIdx)))

            myDoorList.Add(New AccessRightDoorList(gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(0)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(2)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(3))))
            pickedDoorList.Add(New AccessRightDoorList(gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(0)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(2)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(3))))
        Next

        For i = 0 To pickedDoorList.Count - 1
            pickedDoor = pickedDoorList(i)
            ' Only the picked entry itself is removed, so a door listed with two schedules
            ' keeps the one the user did not pick.
            For j = myAccessRightList.Count - 1 To 0 Step -1
                registeredItem = myAccessRightList(j)
                If registeredItem Is pickedRowList(i) And pickedDoor.DoorName = registeredItem.DoorName And pickedDoor.DoorLocationArea = registeredItem.DoorLocationArea And pickedDoor.DoorLocationFloor = registeredItem.DoorLocationFloor Then
                    myAccessRightList.RemoveAt(j)
                    Exit For
                End If
            Next j
        Next i

        grdAccessRightDoorList.DataSource = Nothing
        grdAccessRightList.DataSource = Nothing
        grdAccessRightList.DataSource = myAccessRightList
        grdAccessRightDoorList.DataSource = myDoorList

        gvAccessRightList.RefreshData()
        gvDoorList.RefreshData()

        ' The door grid is the one that gained rows here, so it is the one best-fitted.
        gvDoorList.BestFitColumns()

        gvDoorList.Columns(0).Caption = grdColDoor
        gvDoorList.Columns(1).Caption = grdColArea
        gvDoorList.Columns(2).Caption = grdColFloor

        gvTimeList.Columns(0).Caption = grdColTimeschedule

        gvAccessRightList.Columns(0).Caption = grdColDoor
        gvAccessRightList.Columns(1).Caption = grdColTimeschedule
        gvAccessRightList.Columns(2).Caption = grdColArea
        gvAccessRightList.Columns(3).Caption = grdColFloor

        blnAccessRightDetailModify = True
    End Sub

    Private Sub btAccessRightAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAccessRightAdd.Click
        AddAccessRightItem()
    End Sub

    Private Sub btAccessRightRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAccessRightRemove.Click
        ' Removal is refused while the current group ID is "000"; the access-list double-click
        ' handler below applies the same check.
        If strGlobalAccessGroupID = "000" Then
            Exit Sub
        End If

        RemoveRegisteredDeviceItem()
    End Sub

    ''' <summary>
    ''' Double-clicking the door grid adds entries and double-clicking the access-list grid removes
    ''' them, matching the two buttons.
    ''' </summary>
    Private Sub grdAccessGroupDoorList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAccessRightDoorList.DoubleClick
        AddAccessRightItem()
    End Sub

    Private Sub grdAccessGroupList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAccessRightList.DoubleClick
        If strGlobalAccessGroupID = "000" Then
            Exit Sub
        End If

        RemoveRegisteredDeviceItem()
    End Sub

    Private Sub btAccessGroupNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAccessRightNew.Click
        NewAccessGroupData()
    End Sub

    Private Sub btAccessGroupSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAccessRightSave.Click
        SaveAccessGroupData()
    End Sub

    Private Sub btAccessGroupDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAccessRightDelete.Click
        DeleteAccessGroupData()
    End Sub

    Private Sub tabAccessRightMngt_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabAccessRightMngt.Shown
    End Sub

#Region "Tab AccessGroup New"
    Private Sub SetInitAccessRightNewDataNew()

    End Sub

    ''' <summary>
    ''' Validates the name and checks it for duplicates, then inserts or updates the master row
    ''' depending on bAccessGroupNew. It then rewrites the detail rows, refreshes the list and
    ''' offers to upload the group to devices.
    ''' </summary>
    Private Sub SaveAccessGroupDataNew()
        Dim strSQL As String = ""
        Dim strAccessGroupName As String
        Dim strAccessGroupID As String
        Dim strAccessGroupMemo As String
        Dim res As MsgBoxResult

        strSQL = ""
        strAccessGroupName = ""
        strAccessGroupMemo = ""
        strAccessGroupID = ""

        If ValidCheckAccessGroupNew() = False Then
            Exit Sub
        End If

        ' Name and memo are trimmed before the duplicate check and before storing, so added spaces
        ' cannot create a second copy of a name.
        strAccessGroupName = Trim(tbAccessRightNameNew.Text)
        strAccessGroupMemo = Trim(tbAccessGroupMemoNew.Text)

        If bAccessGroupNew = True Then
            If CheckAccessGroupNameDuplicateNew(strAccessGroupName) = True Then
                MsgBox(msg0018, vbInformation + vbOKOnly, "VantagePoint")
                Exit Sub
            End If
        Else
            ' When editing, the duplicate check runs only if the name changed; otherwise the group
            ' would find its own row and refuse to save.
            If strGlobalAccessGroupName <> strAccessGroupName Then
                If CheckAccessGroupNameDuplicateNew(strAccessGroupName) = True Then
                    MsgBox(msg0018, vbInformation + vbOKOnly, "VantagePoint")
                    Exit Sub
                End If
            End If
        End If

        If bAccessGroupNew = True Then
            ' The new ID is the value from CheckAccessGroupMaxIDNew plus one, zero-padded to three
            ' digits: a highest ID of "007" gives "008", and an empty table (0) gives "001". It is
            ' stored in strGlobalAccessGroupID before the INSERT because SaveAccessGroupDetailNew
            ' keys its rows on that field.
            strAccessGroupID = CheckAccessGroupMaxIDNew()
            strGlobalAccessGroupID = Format(CDbl(strAccessGroupID) + 1, "000")
            strSQL = "INSERT INTO Data_AccessRight_Master"
            strSQL = strSQL & " (AccessRightID, AccessRightName, AccessRightMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
            strSQL = strSQL & "N'" & Replace(strAccessGroupName, "'", "''") & "',"
            strSQL = strSQL & "N'" & Replace(strAccessGroupMemo, "'", "''") & "',"
            strSQL = strSQL & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & Replace(gLoginID, "'", "''") & "',"
            strSQL = strSQL & "N'" & Replace(gLocalIP, "'", "''") & "')"
        Else
            ' The update keeps AccessRightID at its current value and rewrites the name, memo and
            ' audit columns.
            strSQL = "UPDATE Data_AccessRight_Master"
            strSQL = strSQL & " SET AccessRightID = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
            strSQL = strSQL & " AccessRightName = N'" & Replace(strAccessGroupName, "'", "''") & "',"
            strSQL = strSQL & " AccessRightMemo = N'" & Replace(strAccessGroupMemo, "'", "''") & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & Replace(gLoginID, "'", "''") & "',"
            strSQL = strSQL & " LastUpdateIP = N'" & Replace(gLocalIP, "'", "''") & "'"
            strSQL = strSQL & " WHERE AccessRightID ="
            strSQL = strSQL & "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        End If

        ' The master row is written before the detail rows, which carry its ID.
        Call cmdExcuteNonQuery(strSQL)

        SaveAccessGroupDetailNew()

        ' The saved name becomes the baseline for the next duplicate check. The flags are reset so
        ' the next save is an update with no pending edits.
        strGlobalAccessGroupName = strAccessGroupName
        setAccessRightData("New")

        bAccessGroupNew = False
        blnAccessRightDetailModify = False

        MsgBox(msg0019, vbInformation + vbOKOnly, "VantagePoint")

        ' The upload to devices happens only when the user answers Yes.
        res = MsgBox(msg0103, vbQuestion + vbYesNo, "VantagePoint")
        If res = vbYes Then
            UploadAccessGroupDataToDevice(strGlobalAccessGroupID)
        End If

    End Sub

    ''' <summary>
    ''' Replaces all detail rows of strGlobalAccessGroupID with rows built from
    ''' gvAccessRightListNew. Existing rows are deleted first, so an empty grid leaves the group
    ''' with no detail rows.
    ''' </summary>
    Private Sub SaveAccessGroupDetailNew()
        Dim rIdx As Integer
        Dim strSQL As String = ""
        Dim strDeviceID As String
        Dim strDoorID As String
        Dim strEntryReaderID As String
        Dim strExitReaderID As String
        Dim strReaderID As String
        Dim strTimeScheduleID As String

        strSQL = ""
        strDeviceID = ""
        strDoorID = ""
        strReaderID = ""
        strEntryReaderID = ""
        strExitReaderID = ""
        strTimeScheduleID = ""

        strSQL = "DELETE FROM Data_AccessRight_Detail"
        strSQL = strSQL & " WHERE AccessRightID ="
        strSQL = strSQL & "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        Call cmdExcuteNonQuery(strSQL)

        ' For each grid row, the door name in column 0 is passed to getDeviceID and getID to
        ' resolve the device, door, entry-reader and exit-reader IDs. The schedule name in column
        ' 1 resolves the schedule ID, which falls back to "0" when getID returns nothing.
        For rIdx = 0 To gvAccessRightListNew.DataRowCount - 1
            strDeviceID = getDeviceID(gvAccessRightListNew.GetRowCellValue(rIdx, gvAccessRightListNew.Columns(0)).ToString, "Door")
            strDoorID = getID(strDeviceID, gvAccessRightListNew.GetRowCellValue(rIdx, gvAccessRightListNew.Columns(0)).ToString, "Door")
            strTimeScheduleID = getID("", gvAccessRightListNew.GetRowCellValue(rIdx, gvAccessRightListNew.Columns(1)).ToString, "Timeschedule")
            strTimeScheduleID = IIf(strTimeScheduleID = "", "0", strTimeScheduleID)
            strEntryReaderID = getID("", gvAccessRightListNew.GetRowCellValue(rIdx, gvAccessRightListNew.Columns(0)).ToString, "EntryReader")
            strExitReaderID = getID("", gvAccessRightListNew.GetRowCellValue(rIdx, gvAccessRightListNew.Columns(0)).ToString, "ExitReader")

            ' A door yields one detail row per reader it has. With both an entry and an exit
            ' reader it writes two rows sharing the device, door and schedule IDs, and with
            ' neither it writes none. SystemWorkID is always written as '1'.
            If strEntryReaderID <> "" Then
                strReaderID = strEntryReaderID
                strSQL = ""
                strSQL = "INSERT INTO Data_AccessRight_Detail"
                strSQL = strSQL & " (AccessRightID, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSQL = strSQL & " VALUES("
                strSQL = strSQL & "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
                strSQL = strSQL & "N'1',"
                strSQL = strSQL & "N'" & Replace(strDeviceID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(strDoorID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(strReaderID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(strTimeScheduleID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL = strSQL & "N'" & Replace(gLoginID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(gLocalIP, "'", "''") & "')"

                Call cmdExcuteNonQuery(strSQL)
            End If

            If strExitReaderID <> "" Then
                strReaderID = strExitReaderID
                strSQL = ""
                strSQL = "INSERT INTO Data_AccessRight_Detail"
                strSQL = strSQL & " (AccessRightID, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSQL = strSQL & " VALUES("
                strSQL = strSQL & "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
                strSQL = strSQL & "N'1',"
                strSQL = strSQL & "N'" & Replace(strDeviceID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(strDoorID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(strReaderID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(strTimeScheduleID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL = strSQL & "N'" & Replace(gLoginID, "'", "''") & "',"
                strSQL = strSQL & "N'" & Replace(gLocalIP, "'", "''") & "')"

                Call cmdExcuteNonQuery(strSQL)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the New tab for entering a fresh group: it enables inputs, clears the name, reloads
    ''' doors and schedules, empties myAccessRightList and unbinds its grid, and clears the current
    ''' ID and name. Setting bAccessGroupNew to True makes the next save an INSERT.
    ''' </summary>
    Private Sub NewAccessGroupDataNew()
        AccessRightInputEnableDisableNew("Enable")

        tbAccessRightNameNew.Text = ""

        setAccessRightDoorListNew()
        setAccessRightTimescheduleNew()

        SetInitAccessRightNewDataNew()

        myAccessRightList.Clear()
        grdAccessRightListNew.DataSource = Nothing

        bAccessGroupNew = True

        tbAccessRightNameNew.Focus()

        strGlobalAccessGroupID = ""
        strGlobalAccessGroupName = ""

        ShowAccessRightAdvancedCol()
    End Sub

    ''' <summary>
    ''' Deletes the group named in tbAccessRightNameNew once no cardholder references it and the
    ''' user confirms. It then calls the device upload with that ID and resets the tab.
    ''' </summary>
    Private Sub DeleteAccessGroupDataNew()
        Dim strSQL As String = ""
        Dim drTemp As OleDbDataReader
        Dim nCnt As Integer = 0
        Dim res As MsgBoxResult

        If ValidCheckAccessGroupNew() = False Then
            Exit Sub
        End If

        ' The ID is looked up from the trimmed name text, so the group deleted is whichever one
        ' that name resolves to through getID.
        strGlobalAccessGroupID = getID("", tbAccessRightNameNew.Text.Trim, "AccessRight")

        nCnt = 0
        strSQL = "SELECT Count(*) AS CardholderCount FROM Data_Person_Cardholder"
        strSQL = strSQL & " WHERE IDAccessRightID1 = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "' OR IDAccessRightID2 = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "' OR IDAccessRightID3 = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        drTemp = cmdExcuteReader(strSQL)

        Try
            While drTemp.Read
                nCnt = drTemp("CardholderCount").ToString
            End While
        Catch ex As Exception

        End Try

        ' A cardholder in any of the three slots blocks the delete, and the reader is closed on
        ' both branches before leaving.
        If nCnt > 0 Then
            drTemp.Close()
            MsgBox(msg0039, vbExclamation + vbOKOnly, "VantagePoint")
            Exit Sub
        End If

        drTemp.Close()

        res = MsgBox(msg0020, vbQuestion + vbYesNo, "VantagePoint")
        If res = vbNo Then Exit Sub

        ' The ID is resolved again after the confirmation dialog, from the same name text.
        strGlobalAccessGroupID = getID("", tbAccessRightNameNew.Text.Trim, "AccessRight")

        ' Master and detail rows are both deleted by ID before the upload call, so the upload runs
        ' after the group is gone from both tables.
        strSQL = "DELETE FROM Data_AccessRight_Master"
        strSQL = strSQL & " WHERE AccessRightID = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        Call cmdExcuteNonQuery(strSQL)

        strSQL = ""

        strSQL = "DELETE FROM Data_AccessRight_Detail"
        strSQL = strSQL & " WHERE AccessRightID = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        Call cmdExcuteNonQuery(strSQL)

        UploadAccessGroupDataToDevice(strGlobalAccessGroupID)

        ' NewAccessGroupDataNew leaves the inputs enabled, so they are disabled again once the
        ' list has been refreshed.
        NewAccessGroupDataNew()
        setAccessRightData("New")

        AccessRightInputEnableDisableNew("Disable")

        MsgBox(msg0016, vbInformation + vbOKOnly, "VantagePoint")
    End Sub

    ''' <summary>
    ''' Reports a duplicate when the query for that exact name returns anything; only a Nothing
    ''' result counts as a free name.
    ''' </summary>
    Private Function CheckAccessGroupNameDuplicateNew(ByVal strT As String) As Boolean
        Dim res As Object

        res = cmdExcuteScalar("SELECT * FROM Data_AccessRight_Master WHERE AccessRightName = N'" & Replace(strT, "'", "''") & "'")

        If res = Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns the numeric value of the highest AccessRightID, or 0 on an empty table, and the
    ''' caller adds one. Once the highest ID reaches 999, it instead scans "001" to "999" for the
    ''' first unused ID and returns one less, so the caller lands on that gap. For example, if "001"
    ''' and "002" exist but "003" does not, it returns 2 and the caller builds "003". If every ID up
    ''' to 999 exists, the maximum is returned unchanged.
    ''' </summary>
    Private Function CheckAccessGroupMaxIDNew() As Long
        Dim res As Object
        Dim nCnt As Long

        res = cmdExcuteScalar("SELECT MAX(AccessRightID) FROM Data_AccessRight_Master")

        If IsDBNull(res) Then
            nCnt = 0
        Else
            ' The MAX of the text ID column is read as a string such as "042" and converted to 42
            ' by the assignment.
            nCnt = res.ToString
        End If

        If nCnt >= 999 Then
            For idx As Integer = 1 To 999
                res = cmdExcuteScalar("SELECT AccessRightID FROM Data_AccessRight_Master  WHERE AccessRightID = '" & Format(idx, "000") & "'")
                If res = Nothing Then
                    nCnt = idx - 1
                    Exit For
                End If
            Next
        End If

        Return nCnt
    End Function

    ''' <summary>
    ''' Clears earlier error marks, then fails and shows an error icon on the name box when the
    ''' trimmed name is empty. The name is the only field checked.
    ''' </summary>
    Private Function ValidCheckAccessGroupNew() As Boolean
        ErrorProvider1.ClearErrors()
        ValidCheckAccessGroupNew = False

        With tbAccessRightNameNew
            If .Text.Trim = "" Then
                ErrorProvider1.SetError(tbAccessRightNameNew, msg0021)
                Exit Function
            End If
        End With
        ValidCheckAccessGroupNew = True
    End Function

    ''' <summary>
    ''' Fills myDoorList with every door whose DoorEnable is anything but '0', including rows where
    ''' it is NULL, and binds the list to the New tab's door grid. Because grdAccessRightDoorList
    ''' binds the same myDoorList field, clearing it here also empties that grid's list.
    ''' </summary>
    Private Sub setAccessRightDoorListNew()
        Dim drResult As OleDbDataReader
        Dim strSQL As String = ""

        myDoorList.Clear()
        grdAccessRightDoorListNew.DataSource = Nothing

        strSQL = "SELECT * FROM System_Device_Door"
        strSQL = strSQL & " WHERE DoorEnable <> N'0' OR DoorEnable IS NULL"

        drResult = cmdExcuteReader(strSQL)

        While drResult.Read
            myDoorList.Add(New AccessRightDoorList(drResult("DoorName").ToString, drResult("DoorLocationArea").ToString, drResult("DoorLocationFloor").ToString))
        End While

        drResult.Close()

        grdAccessRightDoorListNew.DataSource = myDoorList

        gvDoorListNew.RefreshData()

        gvDoorListNew.Columns(0).Caption = grdColDoor
        gvDoorListNew.Columns(1).Caption = grdColArea
        gvDoorListNew.Columns(2).Caption = grdColFloor

        gvDoorListNew.BestFitColumns()
    End Sub
#End Region
End Class
