' Loads a named access group or time schedule from the database and fills the form's edit controls
' and grids with it. DisplayAccessGroupData and DisplayAccessGroupDataNew do the same job for two
' sets of controls. The first resolves door, schedule, area, floor and enable state with separate
' lookups for each row. The second reads all of these through one joined query. Both fill the
' shared myAccessRightList, then remove the doors found there from the shared myDoorList. The
' SyncDoorList pair removes one door from that same list and rebinds it. DisplayTimescheduleData
' reads a schedule's master row, then shows its detail rows in a banded grid with one row per week
' ID.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraSplashScreen

Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonControls
Imports CyteTecon.CommonConstants


Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' strData is the access group name, matched exactly against AccessRightName. The method sets
    ''' the shared strGlobalAccessGroupID, bAccessGroupNew and strGlobalAccessGroupName, which other
    ''' handlers read later.
    ''' </summary>
    Private Sub DisplayAccessGroupData(ByVal strData As String)
        Dim myDataReader As OleDbDataReader
        Dim strSQL As String = ""
        Dim strDoorEnable As String
        Dim strAreaName As String
        Dim strFLOORName As String
        Dim strLastDoorData As String = ""
        Dim strCurrentDoorData As String = ""
        Dim showMsg0902 As String = msg0902
        Dim showMsg0901 As String = msg0901
        Dim strTimeSchedule As String
        Dim MyWaitForm As WaitDialogForm
        Dim J As Integer
        Dim myRegisteredAccessRightList As RegisteredAccessRightList
        Dim K As Integer
        Dim myAccessRightDoorList As AccessRightDoorList

        Dim ImageSize As New Size(1200, 80)

        ' The wait dialog is disposed in the Finally block, so it closes even when the query or
        ' the grid binding throws.
        MyWaitForm = New WaitDialogForm(showMsg0902, showMsg0901, ImageSize)

        Try
            LayoutControlGroup.BeginUpdate()

            ' These calls run before the pruning loop further down, which removes registered doors
            ' from myDoorList in whatever state these calls leave it.
            setAccessRightTimeschedule()
            setAccessRightDoorList()

            ' The name is shown from the argument first, so the text box still holds it when the
            ' query returns no rows.
            tbAccessRightName.Text = strData
            strSQL = "SELECT"
            strSQL &= "     Data_AccessRight_Master.AccessRightID, Data_AccessRight_Master.AccessRightName, Data_AccessRight_Master.AccessRightMemo, Data_AccessRight_Detail.SystemWorkID, Data_AccessRight_Detail.DeviceID, Data_AccessRight_Detail.DoorID, Data_AccessRight_Detail.ReaderID, Data_AccessRight_Detail.TimescheduleID"
            strSQL &= " FROM Data_AccessRight_Master LEFT JOIN Data_AccessRight_Detail ON Data_AccessRight_Master.AccessRightID = Data_AccessRight_Detail.AccessRightID"
            ' Single quotes in the name are doubled so the name stays one SQL literal, for example
            ' O'Neil becomes N'O''Neil'. The N prefix makes it a Unicode literal.
            strSQL &= " WHERE Data_AccessRight_Master.AccessRightName = N'" & Replace(strData, "'", "''") & "'"

            ' When the reader is Nothing, the lists and grids are left as they were, but the ID
            ' test and the flags after the If block still run.
            myDataReader = cmdExcuteReader(strSQL)

            If Not myDataReader Is Nothing Then
                AccessRightInputEnableDisable("Enable")

                ' Clearing the list and unbinding the grid keeps a group with no shown doors from
                ' displaying the previous group's rows, because the grid is rebound only when the
                ' list is non-empty.
                myAccessRightList.Clear()
                grdAccessRightList.DataSource = Nothing

                ' The LEFT JOIN returns one row per detail entry, or a single row with null detail
                ' columns when the group has none. Master fields are written again on each row
                ' with the same values.
                Do While myDataReader.Read
                    strGlobalAccessGroupID = Trim(myDataReader("AccessRightID").ToString)
                    tbAccessRightName.Text = Trim(myDataReader("AccessRightName").ToString)
                    tbAccessGroupMemo.Text = Trim(myDataReader("AccessRightMemo").ToString)

                    strCurrentDoorData = getName(Trim(myDataReader("DeviceID").ToString), Trim(myDataReader("DoorID").ToString), "Door")
                    strTimeSchedule = getName("", Trim(myDataReader("TimescheduleID").ToString), "Timeschedule")
                    ' A detail row with no resolvable schedule name is shown with the itm1003
                    ' label instead of a blank cell.
                    strTimeSchedule = IIf(strTimeSchedule = "", itm1003, strTimeSchedule)      'Always

                    strAreaName = getName(Trim(myDataReader("DeviceID").ToString), Trim(myDataReader("DoorID").ToString), "Area")
                    strFLOORName = getName(Trim(myDataReader("DeviceID").ToString), Trim(myDataReader("DoorID").ToString), "Floor")

                    ' DoorEnable is read for this exact work, device and door. A value of "0"
                    ' keeps the door out of the list.
                    strDoorEnable = getFieldValueWhere("DoorEnable", "System_Device_Door", "SystemWorkID = N'" & myDataReader("SystemWorkID").ToString & "' AND DeviceID = N'" & myDataReader("DeviceID").ToString & "' AND DoorID = N'" & myDataReader("DoorID").ToString & "'")

                    ' Only a door equal to the previous row's door is skipped, so rows A, A, B, A
                    ' produce A, B, A. strLastDoorData is updated even for rows that were skipped
                    ' as disabled.
                    If strCurrentDoorData <> strLastDoorData And strCurrentDoorData <> "" And strDoorEnable <> "0" Then
                        myAccessRightList.Add(New RegisteredAccessRightList(strCurrentDoorData, strTimeSchedule, strAreaName, strFLOORName))
                    End If

                    strLastDoorData = strCurrentDoorData
                Loop
                myDataReader.Close()
                ' For each registered door, the first entry in myDoorList with equal name, area
                ' and floor, searched from the end, is removed. The loop runs backwards so
                ' RemoveAt does not shift indexes still to be visited. Exit For removes only one
                ' entry per registered door, so two equal available entries need two registered
                ' rows to both disappear.
                For J = 0 To myAccessRightList.Count - 1
                    myRegisteredAccessRightList = myAccessRightList.Item(J)
                    For K = myDoorList.Count - 1 To 0 Step -1
                        myAccessRightDoorList = myDoorList.Item(K)
                        If myRegisteredAccessRightList.DoorName = myAccessRightDoorList.DoorName And myRegisteredAccessRightList.DoorLocationArea = myAccessRightDoorList.DoorLocationArea And myRegisteredAccessRightList.DoorLocationFloor = myAccessRightDoorList.DoorLocationFloor Then
                            myDoorList.RemoveAt(K)
                            Exit For
                        End If
                    Next
                Next
                ' Setting Nothing before assigning the same list object again makes the grid
                ' rebuild its binding from the list's current contents.
                grdAccessRightDoorList.DataSource = Nothing

                grdAccessRightDoorList.DataSource = myDoorList
                gvDoorList.RefreshData()
                gvDoorList.BestFitColumns()

                If Not myAccessRightList.Count = 0 Then

                    grdAccessRightList.DataSource = myAccessRightList
                    ' Captions are set by position, so they depend on the grid's first four
                    ' columns being door, time schedule, area and floor, in that order.
                    gvAccessRightList.Columns(0).Caption = grdColDoor
                    gvAccessRightList.Columns(1).Caption = grdColTimeschedule
                    gvAccessRightList.Columns(2).Caption = grdColArea
                    gvAccessRightList.Columns(3).Caption = grdColFloor
                    gvAccessRightList.BestFitColumns()
                End If
            End If

            LayoutControlGroup.EndUpdate()

            ' The form is marked as editing an existing group. The stored name is the argument,
            ' not the value read from the database.
            bAccessGroupNew = False
            strGlobalAccessGroupName = strData

            ' Remove and delete stay disabled for the group whose trimmed ID is "000". When no
            ' rows were read, the ID still holds the value from an earlier call.
            If strGlobalAccessGroupID = "000" Then
                btAccessRightRemove.Enabled = False
                btAccessRightDelete.Enabled = False
            Else
                btAccessRightRemove.Enabled = True
                btAccessRightDelete.Enabled = True
            End If
        Finally
            If MyWaitForm IsNot Nothing Then MyWaitForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Removes at most one available door matching all three keys, scanning from the end, then
    ''' rebinds the door grid. When nothing matches, the list is unchanged but the grid is still
    ''' rebound.
    ''' </summary>
    Private Sub SyncDoorList(ByVal paDoorName As String, ByVal paDoorLocationArea As String, ByVal paDoorLocationFloor As String)

        Dim myDoorList2 As AccessRightDoorList
        Dim K As Integer

        For K = myDoorList.Count - 1 To 0 Step -1
            myDoorList2 = myDoorList.Item(K)
            If paDoorName = myDoorList2.DoorName And paDoorLocationArea = myDoorList2.DoorLocationArea And paDoorLocationFloor = myDoorList2.DoorLocationFloor Then
                myDoorList.RemoveAt(K)
                Exit For
            End If
        Next
        grdAccessRightDoorList.DataSource = Nothing

        grdAccessRightDoorList.DataSource = myDoorList
        gvDoorList.RefreshData()
        gvDoorList.BestFitColumns()
    End Sub


    ''' <summary>
    ''' Same flow as DisplayAccessGroupData, but it drives the New controls and reads door and
    ''' schedule names from joins instead of per-row lookups.
    ''' </summary>
    Private Sub DisplayAccessGroupDataNew(ByVal strData As String)
        Dim myDataReader As OleDbDataReader
        Dim strSQL As String = ""
        Dim strDoorEnable As String
        Dim strAreaName As String
        Dim strFLOORName As String
        Dim strLastDoorData As String = ""
        Dim strCurrentDoorData As String = ""
        Dim bIsFoundDevice As Boolean = False
        Dim showMsg0902 As String = msg0902
        Dim showMsg0901 As String = msg0901
        Dim strTimeSchedule As String
        Dim MyWaitForm As WaitDialogForm
        Dim J As Integer
        Dim myRegisteredAccessRightList As RegisteredAccessRightList
        Dim K As Integer
        Dim myAccessRightDoorList As AccessRightDoorList

        Dim ImageSize As New Size(1200, 80)

        MyWaitForm = New WaitDialogForm(showMsg0902, showMsg0901, ImageSize)

        Try
            LayoutControlGroup.BeginUpdate()

            ' DoEvents processes pending window messages, so the wait dialog can draw before the
            ' query blocks the UI thread.
            Application.DoEvents()

            setAccessRightTimescheduleNew()
            setAccessRightDoorListNew()

            tbAccessRightNameNew.Text = strData

            strSQL = "SELECT        Data_AccessRight_Master.AccessRightID, Data_AccessRight_Master.AccessRightName, Data_AccessRight_Master.AccessRightMemo, Data_AccessRight_Detail.SystemWorkID, "
            strSQL &= " Data_AccessRight_Detail.DeviceID, Data_AccessRight_Detail.DoorID, Data_AccessRight_Detail.ReaderID, Data_AccessRight_Detail.TimescheduleID, System_Device_Door.DoorName,"
            strSQL &= " System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorEnable"
            ' The INNER JOIN drops detail rows whose door has no System_Device_Door row. The LEFT
            ' JOIN keeps rows without a matching schedule, leaving TimescheduleName null. The
            ' RIGHT JOIN keeps the master row with null detail columns when nothing else matches,
            ' so the name and memo still load.
            strSQL &= " FROM            System_Device_Door INNER JOIN"
            strSQL &= " Data_AccessRight_Detail ON System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND "
            strSQL &= " System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID LEFT OUTER JOIN"
            strSQL &= " System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN"
            strSQL &= " Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID"
            strSQL &= " WHERE Data_AccessRight_Master.AccessRightName = N'" & Replace(strData, "'", "''") & "'"

            myDataReader = cmdExcuteReader(strSQL)

            If Not myDataReader Is Nothing Then
                AccessRightInputEnableDisableNew("Enable")

                myAccessRightList.Clear()
                grdAccessRightListNew.DataSource = Nothing

                Do While myDataReader.Read
                    strGlobalAccessGroupID = Trim(myDataReader("AccessRightID").ToString)
                    tbAccessRightNameNew.Text = Trim(myDataReader("AccessRightName").ToString)
                    tbAccessGroupMemoNew.Text = Trim(myDataReader("AccessRightMemo").ToString)

                    ' A null DoorName becomes an empty string after ToString and Trim, and the
                    ' empty check below then skips that row.
                    strCurrentDoorData = Trim(myDataReader("DoorName").ToString)
                    strTimeSchedule = Trim(myDataReader("TimescheduleName").ToString)
                    strTimeSchedule = IIf(strTimeSchedule = "", itm1003, strTimeSchedule)      'Always

                    strAreaName = Trim(myDataReader("DoorLocationArea").ToString)
                    strFLOORName = Trim(myDataReader("DoorLocationFloor").ToString)
                    strDoorEnable = Trim(myDataReader("DoorEnable").ToString)

                    If strCurrentDoorData <> strLastDoorData And strCurrentDoorData <> "" And strDoorEnable <> "0" Then
                        myAccessRightList.Add(New RegisteredAccessRightList(strCurrentDoorData, strTimeSchedule, strAreaName, strFLOORName))
                    End If

                    strLastDoorData = strCurrentDoorData
                Loop
                myDataReader.Close()
                For J = 0 To myAccessRightList.Count - 1
                    myRegisteredAccessRightList = myAccessRightList.Item(J)
                    For K = myDoorList.Count - 1 To 0 Step -1
                        myAccessRightDoorList = myDoorList.Item(K)
                        If myRegisteredAccessRightList.DoorName = myAccessRightDoorList.DoorName And myRegisteredAccessRightList.DoorLocationArea = myAccessRightDoorList.DoorLocationArea And myRegisteredAccessRightList.DoorLocationFloor = myAccessRightDoorList.DoorLocationFloor Then
                            myDoorList.RemoveAt(K)
                            Exit For
                        End If
                    Next
                Next
                grdAccessRightDoorListNew.DataSource = Nothing

                grdAccessRightDoorListNew.DataSource = myDoorList
                gvDoorListNew.RefreshData()
                gvDoorListNew.BestFitColumns()

                If Not myAccessRightList.Count = 0 Then

                    grdAccessRightListNew.DataSource = myAccessRightList
                    gvAccessRightListNew.Columns(0).Caption = grdColDoor
                    gvAccessRightListNew.Columns(1).Caption = grdColTimeschedule
                    gvAccessRightListNew.Columns(2).Caption = grdColArea
                    gvAccessRightListNew.Columns(3).Caption = grdColFloor
                    ' ShowAccessRightAdvancedCol runs before BestFitColumns, so column widths are
                    ' computed after it has had its effect.
                    ShowAccessRightAdvancedCol()
                    gvAccessRightListNew.BestFitColumns()
                End If
            End If

            LayoutControlGroup.EndUpdate()

            bAccessGroupNew = False
            strGlobalAccessGroupName = strData

            ' Same "000" rule as DisplayAccessGroupData, applied to the New buttons.
            If strGlobalAccessGroupID = "000" Then
                btAccessRightRemoveNew.Enabled = False
                btAccessRightDeleteNew.Enabled = False
            Else
                btAccessRightRemoveNew.Enabled = True
                btAccessRightDeleteNew.Enabled = True
            End If
        Finally
            If MyWaitForm IsNot Nothing Then MyWaitForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same removal as SyncDoorList on the shared myDoorList, but it rebinds the New door grid.
    ''' </summary>
    Private Sub SyncDoorListNew(ByVal paDoorName As String, ByVal paDoorLocationArea As String, ByVal paDoorLocationFloor As String)

        Dim myDoorList2 As AccessRightDoorList
        Dim K As Integer

        For K = myDoorList.Count - 1 To 0 Step -1
            myDoorList2 = myDoorList.Item(K)
            If paDoorName = myDoorList2.DoorName And paDoorLocationArea = myDoorList2.DoorLocationArea And paDoorLocationFloor = myDoorList2.DoorLocationFloor Then
                myDoorList.RemoveAt(K)
                Exit For
            End If
        Next
        grdAccessRightDoorListNew.DataSource = Nothing

        grdAccessRightDoorListNew.DataSource = myDoorList

        gvDoorListNew.RefreshData()
        gvDoorListNew.BestFitColumns()

    End Sub

    ''' <summary>
    ''' strData is the schedule name. This method has no wait dialog or Try block, so an exception
    ''' leaves the BeginUpdate calls without their EndUpdate.
    ''' </summary>
    Private Sub DisplayTimescheduleData(ByVal strData As String)
        Dim myDataReader As OleDbDataReader
        Dim strSQL As String = ""
        Dim sCol As String
        Dim I As Integer
        Dim J As Integer

        strSQL = "SELECT * FROM System_Timeschedule_Master"
        strSQL &= " WHERE TimescheduleName = N'" & Replace(strData, "'", "''") & "'"

        myDataReader = cmdExcuteReader(strSQL)

        ' Each row read overwrites the ID and fields, so the last row with this name wins.
        If Not myDataReader Is Nothing Then
            LayoutControlGroup.BeginUpdate()

            TimescheduleInputEnableDisable("Enable")
            Do While myDataReader.Read
                strGlobalTimescheduleID = Trim(myDataReader("TimescheduleID").ToString)
                tbTimescheduleName.Text = Trim(myDataReader("TimescheduleName").ToString)
                tbTimescheduleMemo.Text = Trim(myDataReader("TimescheduleMemo").ToString)
                ' Each of the three holiday IDs is resolved to its display name with an empty
                ' first argument to getName.
                cmbHoliday1List.Text = getName("", Trim(myDataReader("HolidayID_1").ToString), "Holiday")
                cmbHoliday2List.Text = getName("", Trim(myDataReader("HolidayID_2").ToString), "Holiday")
                cmbHoliday3List.Text = getName("", Trim(myDataReader("HolidayID_3").ToString), "Holiday")
            Loop
            myDataReader.Close()

            LayoutControlGroup.EndUpdate()
        End If

        ' The check reads the shared ID, which keeps its earlier value when no master row was read
        ' in this call.
        If strGlobalTimescheduleID <> "" Then
            Dim myDataSet As New DataSet

            ' The query selects 22 columns: the schedule ID, the week ID, and ten start and end
            ' time pairs.
            strSQL = "SELECT TimescheduleID, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E,"
            strSQL &= " TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E,"
            strSQL &= " TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E"
            strSQL &= " FROM System_Timeschedule_Detail"
            strSQL &= " WHERE TimescheduleID = N'" & strGlobalTimescheduleID & "'"

            myDataSet = cmdGetDataSet(strSQL, "Timeschedule")

            LayoutControlGroup.BeginUpdate()

            gvBandedTimeIntervalList.BeginUpdate()

            ' The grid binds to the table's DefaultView, so cell edits write back into the
            ' DataTable in myDataSet.
            grdTimeIntervalList.DataSource = myDataSet.Tables(0).DefaultView

            With Me.gvBandedTimeIntervalList
                ' Users cannot add or delete rows, and the first two columns are read-only. The
                ' ten time pairs stay editable.
                .OptionsBehavior.AllowAddRows = DefaultBoolean.False
                .OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
                .Columns(0).OptionsColumn.ReadOnly = True           ' Disable editing.
                .Columns(1).OptionsColumn.ReadOnly = True
                .OptionsCustomization.AllowFilter = False   ' Disable filtering.
                .OptionsCustomization.AllowSort = False     ' Disable sorting.
                .OptionsCustomization.AllowColumnMoving = False     ' Disable Drag-n-Drop Columns.
                ' Each band caption is set through the first column of its band. For example,
                ' Columns(4) holds Time2S, so its band is labelled with itm1092 and " #2", and
                ' Time2E shares that band.
                .Columns(0).OwnerBand.Caption = itm1091
                .Columns(2).OwnerBand.Caption = itm1092 & " #1"
                .Columns(4).OwnerBand.Caption = itm1092 & " #2"
                .Columns(6).OwnerBand.Caption = itm1092 & " #3"
                .Columns(8).OwnerBand.Caption = itm1092 & " #4"
                .Columns(10).OwnerBand.Caption = itm1092 & " #5"
                .Columns(12).OwnerBand.Caption = itm1092 & " #6"
                .Columns(14).OwnerBand.Caption = itm1092 & " #7"
                .Columns(16).OwnerBand.Caption = itm1092 & " #8"
                .Columns(18).OwnerBand.Caption = itm1092 & " #9"
                .Columns(20).OwnerBand.Caption = itm1092 & " #10"
                .Columns(22).OwnerBand.Caption = itm1093

                .Columns(0).Caption = itm1094
                .Columns(1).Caption = itm1095
                .Columns(2).Caption = itm1096
                .Columns(3).Caption = itm1097
                .Columns(4).Caption = itm1096
                .Columns(5).Caption = itm1097
                .Columns(6).Caption = itm1096
                .Columns(7).Caption = itm1097
                .Columns(8).Caption = itm1096
                .Columns(9).Caption = itm1097
                .Columns(10).Caption = itm1096
                .Columns(11).Caption = itm1097
                .Columns(12).Caption = itm1096
                .Columns(13).Caption = itm1097
                .Columns(14).Caption = itm1096
                .Columns(15).Caption = itm1097
                .Columns(16).Caption = itm1096
                .Columns(17).Caption = itm1097
                .Columns(18).Caption = itm1096
                .Columns(19).Caption = itm1097
                .Columns(20).Caption = itm1096
                .Columns(21).Caption = itm1097
                .Columns(22).Caption = itm1098
                .Columns(23).Caption = itm1099

                ' FieldName maps each grid column to a DataTable column by name, so the names here
                ' must match the query's column list. Columns 22 and 23 get captions only.
                .Columns(0).FieldName = "IDX"
                .Columns(1).FieldName = "TimescheduleWeekID"
                .Columns(2).FieldName = "TimescheduleTime1S"
                .Columns(3).FieldName = "TimescheduleTime1E"
                .Columns(4).FieldName = "TimescheduleTime2S"
                .Columns(5).FieldName = "TimescheduleTime2E"
                .Columns(6).FieldName = "TimescheduleTime3S"
                .Columns(7).FieldName = "TimescheduleTime3E"
                .Columns(8).FieldName = "TimescheduleTime4S"
                .Columns(9).FieldName = "TimescheduleTime4E"
                .Columns(10).FieldName = "TimescheduleTime5S"
                .Columns(11).FieldName = "TimescheduleTime5E"
                .Columns(12).FieldName = "TimescheduleTime6S"
                .Columns(13).FieldName = "TimescheduleTime6E"
                .Columns(14).FieldName = "TimescheduleTime7S"
                .Columns(15).FieldName = "TimescheduleTime7E"
                .Columns(16).FieldName = "TimescheduleTime8S"
                .Columns(17).FieldName = "TimescheduleTime8E"
                .Columns(18).FieldName = "TimescheduleTime9S"
                .Columns(19).FieldName = "TimescheduleTime9E"
                .Columns(20).FieldName = "TimescheduleTime10S"
                .Columns(21).FieldName = "TimescheduleTime10E"

                .Columns(0).Visible = False

                ' Week IDs "1" to "7" become the labels itm1101 to itm1107. IDs "8" to "10" become
                ' itm1108 with " #1" to " #3". Any other value stays as it is. SetRowCellValue
                ' writes the label into the bound DataTable, replacing the stored ID.
                For I = 0 To .DataRowCount - 1
                    sCol = .GetRowCellValue(I, .Columns(1)).ToString
                    Select Case sCol
                        Case "1"
                            .SetRowCellValue(I, .Columns(1), itm1101)
                        Case "2"
                            .SetRowCellValue(I, .Columns(1), itm1102)
                        Case "3"
                            .SetRowCellValue(I, .Columns(1), itm1103)
                        Case "4"
                            .SetRowCellValue(I, .Columns(1), itm1104)
                        Case "5"
                            .SetRowCellValue(I, .Columns(1), itm1105)
                        Case "6"
                            .SetRowCellValue(I, .Columns(1), itm1106)
                        Case "7"
                            .SetRowCellValue(I, .Columns(1), itm1107)
                        Case "8"
                            .SetRowCellValue(I, .Columns(1), itm1108 & " #1")
                        Case "9"
                            .SetRowCellValue(I, .Columns(1), itm1108 & " #2")
                        Case "10"
                            .SetRowCellValue(I, .Columns(1), itm1108 & " #3")
                    End Select
                Next
                .BestFitColumns()
            End With

            ' Columns 2 to 21 share this one repository item, so the mask settings below apply
            ' to all of them at once.
            For J = 2 To 21
                gvBandedTimeIntervalList.Columns(J).ColumnEdit = RepositoryItemTextEdit1
            Next
            ' UseMaskAsDisplayFormat shows cells in mask form even when they are not being edited.
            ' SaveLiteral False keeps the mask's literal characters out of the saved value.
            With Me.RepositoryItemTextEdit1
                .Mask.UseMaskAsDisplayFormat = True
                .Mask.SaveLiteral = False
            End With

            gvBandedTimeIntervalList.EndUpdate()

            LayoutControlGroup.EndUpdate()
        End If

        ' The form is marked as editing an existing schedule, and the stored name is the argument,
        ' not the value read from the database.
        bTimeScheduleNew = False
        strGlobalTimescheduleName = strData
    End Sub


End Class
