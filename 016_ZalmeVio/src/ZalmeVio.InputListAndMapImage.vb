' Loads the input points and the map for a chosen area and floor into either the definition screen
' or the monitoring screen, picked by the paType argument. ShowInputList reads two input tables
' into the form's shared lists arMapDefInputList or arMapMoInputList, then binds that list to its
' grid. ShowMapImage and ShowMapItem look up the map master row for the same area and floor.
' ShowMapItem places every stored map item on the map, after first looking up the item's display
' name from the matching device table. Each step is chosen by the same test, paType =
' "Definition", so callers must pass matching area, floor and type values to keep the grid and the
' map in step.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository
Imports CyteTecon
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D


Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds one input list from the base input table and then the expansion-board input table,
    ''' and binds it to a grid. When paType is "Definition" the rows become DeviceList entries for
    ''' the definition grid. Any other value builds InputStatusClass entries for the monitoring grid
    ''' and also updates InputDeviceStatusListCount.
    ''' </summary>
    Private Sub ShowInputList(ByVal paAreaName As String, ByVal paFloorName As String, ByVal paType As String)
        Dim dtrList As OleDb.OleDbDataReader
        Dim SystemWorkID As String
        Dim strDeviceID As String
        Dim strExpBoardType As String
        Dim strExpBoardIndex As String
        Dim strInputID As String
        Dim strInputName As String
        Dim strInputLocationArea As String
        Dim strInputLocationFloor As String
        Dim strInputType As String
        Dim strOPType As String
        Dim strStatusType As String
        Dim strInputStatus As String

        Dim strSelectImageFile As String
        Dim strSQL As String

        strSQL = ""
        ' The lists are form fields reused on every call, so clearing them stops a reload from
        ' adding duplicate rows. The grid is detached first so it does not show the list while it
        ' is being refilled.
        If paType = "Definition" Then
            arMapDefInputList.Clear()
            grdMapDefInput.DataSource = Nothing
        Else
            arMapMoInputList.Clear()
            grdMapMoInput.DataSource = Nothing
        End If

        '############################################################
        '   Input List (System_Device_Input)
        '############################################################
        strSQL = "SELECT * FROM System_Device_Input"
        ' Base inputs whose InputType is '1' or '2' are left out. InputEnable counts as enabled
        ' when it is NULL or any value other than '0'.
        strSQL = strSQL + " WHERE InputType <> N'1' AND InputType <> N'2' AND (InputEnable <> N'0' OR InputEnable IS NULL)"
        ' The area/floor filter is skipped only when both arguments equal itmAll. If just one of
        ' them is itmAll, that text is compared literally against the column, so a call with area
        ' "B1" and floor itmAll only matches rows whose floor column holds the itmAll text itself.
        If paAreaName = itmAll And paFloorName = itmAll Then
        Else
            ' Each single quote is doubled so names can sit inside N'...' literals; an area named
            ' Lab 'A' becomes N'Lab ''A'''.
            strSQL = strSQL & " AND InputLocationArea = N'" & Replace(paAreaName, "'", "''") & "'" & _
                         " AND InputLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
        End If

        ' Reads are forward-only, and the reader is closed once the loop ends, before the
        ' expansion query reuses the variable.
        dtrList = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        Do Until dtrList.Read() = False

            SystemWorkID = dtrList("SystemWorkID").ToString
            strDeviceID = dtrList("DeviceID").ToString
            strExpBoardType = ""
            strExpBoardIndex = ""
            strInputID = dtrList("InputID").ToString
            strStatusType = dtrList("InputStatusType").ToString
            strOPType = dtrList("InputOPType").ToString
            strInputName = dtrList("InputName").ToString
            strInputLocationArea = dtrList("InputLocationArea").ToString
            strInputLocationFloor = dtrList("InputLocationFloor").ToString
            strInputType = dtrList("InputType").ToString
            ' Converts the stored type code into the display text held in itm0031..itm0038 for
            ' codes 0 to 7. The string is compared with the integer cases through VB's implicit
            ' conversion.
            Select Case strInputType
                Case 0
                    strInputType = Me.itm0031
                Case 1
                    strInputType = Me.itm0032
                Case 2
                    strInputType = Me.itm0033
                Case 3
                    strInputType = Me.itm0034
                Case 4
                    strInputType = Me.itm0035
                Case 5
                    strInputType = Me.itm0036
                Case 6
                    strInputType = Me.itm0037
                Case 7
                    strInputType = Me.itm0038
                ' An unknown code is shown with the same text as code 0.
                Case Else
                    strInputType = Me.itm0031
            End Select
            strInputStatus = ""
            ' On the base table an InputStatusType of "0" selects the Input_4 icon and anything
            ' else selects Input_2. ShowMapItem follows the same split when it looks up names,
            ' filtering Input_4 on status type 0 and Input_2 on status type 1.
            If dtrList("InputStatusType") = "0" Then
                strSelectImageFile = "Input_4"
            Else
                strSelectImageFile = "Input_2"
            End If
            ' Base-table rows get empty expansion-board fields. ShowMapItem relies on those empty
            ' fields to send name lookups to the non-Exp tables.
            If paType = "Definition" Then
                arMapDefInputList.Add(New DeviceList(strInputName, strInputLocationArea, strInputLocationFloor, _
                                                     SystemWorkID, strDeviceID, strExpBoardType, _
                                                     strExpBoardIndex, strInputID, strSelectImageFile))
            Else
                ' The two empty strings take the expansion-board type and index places, which
                ' keeps base inputs apart from expansion inputs in the monitoring list.
                arMapMoInputList.Add(New CyteTecon.InputStatusClass(SystemWorkID, strDeviceID, "", "", _
                                                                    strInputID, _
                                                                    strStatusType, _
                                                                    strOPType, _
                                                                    strInputName, _
                                                                    strInputLocationArea, _
                                                                    strInputLocationFloor, _
                                                                    strInputType, strInputStatus))

            End If


        Loop
        ' The reader must be closed here because the same variable is reassigned to the second
        ' query below.
        dtrList.Close()

        '############################################################
        '   Input List - 2W or 4W (System_Device_Input_Exp)
        '############################################################
        strSQL = "SELECT *"
        strSQL = strSQL & " FROM System_Device_Input_Exp"
        ' Expansion inputs appear only when InputEnable is exactly '1'. NULL or other values are
        ' excluded, which is stricter than the base-table rule.
        strSQL = strSQL & " WHERE System_Device_Input_Exp.InputEnable = '1'"

        If paAreaName = itmAll And paFloorName = itmAll Then
        Else
            strSQL = strSQL & " AND InputLocationArea = N'" & Replace(paAreaName, "'", "''") & "'" & _
                       " AND InputLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
        End If
        ' Only the expansion rows are sorted, by area, floor, type and name. They are appended
        ' after the unsorted base rows, so the list is not sorted as a whole.
        strSQL = strSQL & " ORDER BY InputLocationArea, InputLocationFloor, InputType, InputName"

        dtrList = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        ' Reading is skipped when the helper returns no reader, and the list keeps only the
        ' base-table rows.
        If Not dtrList Is Nothing Then
            Do Until dtrList.Read() = False

                SystemWorkID = dtrList("SystemWorkID").ToString
                strDeviceID = dtrList("DeviceID").ToString
                strExpBoardType = dtrList("ExpBoardType").ToString
                strExpBoardIndex = dtrList("ExpBoardIndex").ToString
                strInputID = dtrList("InputID").ToString
                strStatusType = dtrList("InputStatusType").ToString
                strOPType = dtrList("InputOPType").ToString
                strInputName = dtrList("InputName").ToString
                strInputLocationArea = dtrList("InputLocationArea").ToString
                strInputLocationFloor = dtrList("InputLocationFloor").ToString
                strInputType = dtrList("InputType").ToString
                Select Case strInputType
                    Case 0
                        strInputType = Me.itm0031
                    Case 1
                        strInputType = Me.itm0032
                    Case 2
                        strInputType = Me.itm0033
                    Case 3
                        strInputType = Me.itm0034
                    Case 4
                        strInputType = Me.itm0035
                    Case 5
                        strInputType = Me.itm0036
                    Case 6
                        strInputType = Me.itm0037
                    Case 7
                        strInputType = Me.itm0038
                    Case Else
                        strInputType = Me.itm0031
                End Select
                strInputStatus = ""
                ' On the expansion table the icon codes differ from the base table: "10" selects
                ' Input_4 and any other value selects Input_2. This matches the status types 10
                ' and 20 that ShowMapItem uses when it looks up expansion input names.
                If dtrList("InputStatusType") = "10" Then
                    strSelectImageFile = "Input_4"
                Else
                    strSelectImageFile = "Input_2"
                End If
                If paType = "Definition" Then
                    arMapDefInputList.Add(New DeviceList(strInputName, strInputLocationArea, strInputLocationFloor, _
                                                        SystemWorkID, strDeviceID, strExpBoardType, _
                                                        strExpBoardIndex, strInputID, strSelectImageFile))
                Else
                    ' Unlike the base rows, these entries carry the real ExpBoardType and
                    ' ExpBoardIndex, so the grid's hidden board columns are filled for expansion
                    ' inputs.
                    arMapMoInputList.Add(New CyteTecon.InputStatusClass(SystemWorkID, strDeviceID, strExpBoardType, strExpBoardIndex, _
                                        strInputID, _
                                        strStatusType, _
                                        strOPType, _
                                        strInputName, _
                                        strInputLocationArea, _
                                        strInputLocationFloor, _
                                        strInputType, strInputStatus))
                End If
            Loop
            dtrList.Close()
        End If

        ' Binding happens only after both tables have been read, so the grid receives the complete
        ' list in a single refresh.
        If paType = "Definition" Then
            setMapDefInputDeviceStatusGridDataSource(arMapDefInputList)
        Else
            setMapMoInputDeviceStatusGridDataSource(arMapMoInputList)
            ' The count includes both base and expansion inputs, because it is taken after both
            ' loops have added to the list.
            Me.InputDeviceStatusListCount = Me.arMapMoInputList.Count
        End If

    End Sub

    ''' <summary>
    ''' Binds the definition list to gvMapDefInput and shows only the name column; the other six
    ''' columns are kept hidden for row lookups. The view must already have at least seven columns,
    ''' because they are addressed by index 0 to 6.
    ''' </summary>
    Private Sub setMapDefInputDeviceStatusGridDataSource(ByVal DataSource As ArrayList)
        With Me.gvMapDefInput
            .BeginUpdate()

            ' Each FieldName below must match a property name on the DeviceList items, or that
            ' column binds to nothing.
            Me.grdMapDefInput.DataSource = DataSource
            .Columns(0).FieldName = "DeviceName"
            .Columns(1).FieldName = "DeviceLocationArea"
            .Columns(2).FieldName = "DeviceLocationFloor"

            .Columns(3).FieldName = "SystemWorkID"
            .Columns(4).FieldName = "DeviceID"
            .Columns(5).FieldName = "ItemID"
            .Columns(6).FieldName = "ItemType"

            ' The name column borrows its caption from entry 2 of grdColInputStatus, the same
            ' caption the monitoring grid uses for InputName.
            .Columns(0).Caption = grdColInputStatus(2)
            .Columns(1).Caption = ""
            .Columns(2).Caption = ""
            .Columns(3).Caption = ""
            .Columns(4).Caption = ""
            .Columns(5).Caption = ""
            .Columns(6).Caption = ""

            ' Hidden columns stay bound, so code can still read SystemWorkID, DeviceID, ItemID and
            ' ItemType from a selected row.
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False

            ' The grid is read-only: rows cannot be added, deleted or edited, and multi-select
            ' with cell focus is allowed.
            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.Editable = False

            ' These run inside BeginUpdate/EndUpdate so the refresh, group expansion and column
            ' fitting repaint only once.
            .RefreshData()
            .ExpandAllGroups()
            .BestFitColumns()
            .FocusRectStyle = DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Binds the monitoring list to gvMapMoInput with twelve index-addressed columns, so the view
    ''' must already have at least twelve. Only InputName (6) and InputStatus (9) are visible. Their
    ''' captions come from grdColInputStatus entries 2 and 4.
    ''' </summary>
    Private Sub setMapMoInputDeviceStatusGridDataSource(ByVal DataSource As ArrayList)
        With Me.gvMapMoInput
            .BeginUpdate()

            Me.grdMapMoInput.DataSource = DataSource
            ' Each FieldName must match a property name on the InputStatusClass items that
            ' ShowInputList adds.
            .Columns(0).FieldName = "SystemWorkID"
            .Columns(1).FieldName = "DeviceID"
            .Columns(2).FieldName = "InputID"
            .Columns(3).FieldName = "InputStatusType"
            .Columns(4).FieldName = "InputOPType"
            .Columns(5).FieldName = "InputType"
            .Columns(6).FieldName = "InputName"
            .Columns(7).FieldName = "InputLocationArea"
            .Columns(8).FieldName = "InputLocationFloor"
            .Columns(9).FieldName = "InputStatus"
            .Columns(10).FieldName = "ExpBoardType"
            .Columns(11).FieldName = "ExpBoardIndex"

            .Columns(0).Caption = ""
            .Columns(1).Caption = ""
            .Columns(2).Caption = ""
            .Columns(3).Caption = ""
            .Columns(4).Caption = ""
            .Columns(5).Caption = ""
            .Columns(6).Caption = grdColInputStatus(2)
            .Columns(7).Caption = ""
            .Columns(8).Caption = ""
            .Columns(9).Caption = grdColInputStatus(4)
            .Columns(10).Caption = "ExpBoardType"
            .Columns(11).Caption = "ExpBoardIndex"

            ' Columns 6 and 9 are the only ones left out of this hiding list, so they stay
            ' visible.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(10).Visible = False
            .Columns(11).Visible = False

            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.Editable = False

            .RefreshData()
            .ExpandAllGroups()
            .BestFitColumns()
            .FocusRectStyle = DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Finds the map master row for the area and floor, keeps its image size in mMapWidth and
    ''' mMapHeight, and passes its IDX and paType to RetriveMapImageFROMDB.
    ''' </summary>
    Private Sub ShowMapImage(ByVal paAreaName As String, ByVal paFloorName As String, ByVal paType As String)
        Dim dtrList As OleDb.OleDbDataReader
        Dim intMapID As Integer
        Dim strSQL As String
        Dim strLocationArea As String
        Dim strLocationFloor As String

        strSQL = ""
        strLocationArea = paAreaName
        strLocationFloor = paFloorName
        ' When both filters equal itmAll, the map is looked up under MapLocationAll instead. A
        ' partial itmAll is searched literally.
        If paAreaName = itmAll And paFloorName = itmAll Then
            strLocationArea = MapLocationAll
            strLocationFloor = MapLocationAll
        End If

        strSQL = "SELECT * FROM System_Map_Master"
        strSQL = strSQL & " WHERE MapLocationArea = N'" & Replace(strLocationArea, "'", "''") & "'" & _
                         " AND MapLocationFloor = N'" & Replace(strLocationFloor, "'", "''") & "'"

        dtrList = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        ' If several rows match, the values from the last row read are kept. If none match,
        ' intMapID stays 0 and the size fields keep their earlier values.
        Do Until dtrList.Read() = False

            intMapID = CInt(dtrList("IDX"))
            mMapWidth = dtrList("MapImageWidth")
            mMapHeight = dtrList("MapImageHeight")

        Loop
        dtrList.Close()

        ' Called even when no master row was found, in which case the map id passed is 0.
        RetriveMapImageFROMDB(intMapID, paType)

    End Sub

    ''' <summary>
    ''' Reads the map master row for the area and floor to get its id and icon size, sets the
    ''' icon-size selector, then walks that map's detail rows. For each row it looks up the item's
    ''' display name from the table its type and board fields point to, places the item on the map,
    ''' and finally calls RelocateMapItem on the matching picture editor.
    ''' </summary>
    Private Sub ShowMapItem(ByVal paAreaName As String, ByVal paFloorName As String, ByVal paType As String)
        Dim dtrList As OleDb.OleDbDataReader
        Dim intMapID As Integer
        Dim intMapPositionX As Integer
        Dim intMapPositionY As Integer
        Dim strSQL As String
        Dim SystemWorkID As String
        Dim strDeviceID As String
        Dim strExpBoardType As String
        Dim strExpBoardIndex As String
        Dim strItemName As String
        Dim strItemID As String
        Dim strMapEnable As String
        Dim intMapIconSize As Integer
        Dim strLocationArea As String
        Dim strLocationFloor As String
        Dim strMapItemType As String
        Dim strItemValue As String

        strSQL = ""
        intMapID = 0
        ' When no master row exists, icon size 2 is used for the selector and for every item
        ' placed.
        intMapIconSize = 2
        strMapEnable = ""
        strLocationArea = paAreaName
        strLocationFloor = paFloorName
        ' Uses the same MapLocationAll substitution as ShowMapImage, so both methods resolve to
        ' the same master row.
        If paAreaName = itmAll And paFloorName = itmAll Then
            strLocationArea = MapLocationAll
            strLocationFloor = MapLocationAll
        End If

        '############################################################
        '   Map Master
        '############################################################
        strSQL = "SELECT * FROM System_Map_Master"
        strSQL = strSQL & " WHERE MapLocationArea = N'" & Replace(strLocationArea, "'", "''") & "'" & _
                         " AND MapLocationFloor = N'" & Replace(strLocationFloor, "'", "''") & "'"

        dtrList = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        ' The last matching master row decides the map id, MapEnable and icon size.
        Do Until dtrList.Read() = False

            intMapID = CInt(dtrList("IDX"))
            strMapEnable = dtrList("MapEnable")

            intMapIconSize = dtrList("MapIconSize")
        Loop
        dtrList.Close()

        ' The stored icon size is used directly as the selector's item index, so it must fall
        ' within the range of the combo's items.
        Me.cbeMapDefIconSize.SelectedIndex = intMapIconSize

        '############################################################
        '   Map Detail
        '############################################################
        strSQL = "SELECT * FROM System_Map_Detail"
        ' intMapID is a number, so it is concatenated without quotes. An id of 0 selects whichever
        ' detail rows have IDX 0.
        strSQL = strSQL & " WHERE IDX = " & intMapID
        dtrList = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        If Not dtrList Is Nothing Then
            Do Until dtrList.Read() = False

                strMapItemType = dtrList("MapItemType").ToString
                intMapPositionX = dtrList("MapItemPositionX").ToString
                intMapPositionY = dtrList("MapItemPositionY").ToString
                SystemWorkID = dtrList("SystemWorkID").ToString
                strDeviceID = dtrList("DeviceID").ToString
                strExpBoardType = dtrList("ExpBoardType").ToString
                strExpBoardIndex = dtrList("ExpBoardIndex").ToString
                strItemID = dtrList("ItemID").ToString

                strItemValue = ""

                ' The item type decides which table and name column supply the label. A type not
                ' listed here is still placed on the map, with an empty label.
                If strMapItemType = "Door" Then
                    strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("DoorName", _
                                                                          "System_Device_Door", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                                          " AND DoorID = N'" & Replace(strItemID, "'", "''") & "'")
                ElseIf strMapItemType = "DoorLock" Then
                    ' An empty board type or index marks an item on the main device, and its name
                    ' comes from the non-Exp table. Otherwise, the board type and index are added
                    ' to the lookup in the _Exp table.
                    If strExpBoardType = "" Or strExpBoardIndex = "" Then
                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("OutputName", _
                                                                         "System_Device_Output", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                                         " AND OutputID = N'" & Replace(strItemID, "'", "''") & "'")
                    Else
                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("OutputName", _
                                                    "System_Device_Output_Exp", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                    "  AND ExpBoardType = N'" & Replace(strExpBoardType, "'", "''") & "'" & _
                                                    "  AND ExpBoardIndex = N'" & Replace(strExpBoardIndex, "'", "''") & "'" & _
                                                     " AND OutputID = N'" & Replace(strItemID, "'", "''") & "'")

                    End If
                ElseIf strMapItemType = "Input_4" Then
                    ' The status-type filter keeps Input_4 names in step with ShowInputList's icon
                    ' choice: 0 on the base table and 10 on the expansion table.
                    If strExpBoardType = "" Or strExpBoardIndex = "" Then
                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("InputName", _
                                                                            "System_Device_Input", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                                            " AND InputID = N'" & Replace(strItemID, "'", "''") & "'" & " AND InputStatusType = N'0'")

                    Else
                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("InputName", _
                                                   "System_Device_Input_Exp", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                   "  AND ExpBoardType = N'" & Replace(strExpBoardType, "'", "''") & "'" & _
                                                   "  AND ExpBoardIndex = N'" & Replace(strExpBoardIndex, "'", "''") & "'" & _
                                                    " AND InputStatusType = N'10' AND InputID = N'" & Replace(strItemID, "'", "''") & "'")
                    End If
                ElseIf strMapItemType = "Input_2" Then
                    ' Input_2 items match status type 1 on the base table and 20 on the expansion
                    ' table. A stored item whose input now has a different status type finds no
                    ' row in the lookup.
                    If strExpBoardType = "" Or strExpBoardIndex = "" Then
                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("InputName", _
                                                    "System_Device_Input", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                    " AND InputID = N'" & Replace(strItemID, "'", "''") & "'" & " AND InputStatusType = N'1'")

                    Else
                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("InputName", _
                                                   "System_Device_Input_Exp", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                   "  AND ExpBoardType = N'" & Replace(strExpBoardType, "'", "''") & "'" & _
                                                   "  AND ExpBoardIndex = N'" & Replace(strExpBoardIndex, "'", "''") & "'" & _
                                                    " AND InputStatusType = N'20' AND InputID = N'" & Replace(strItemID, "'", "''") & "'")
                    End If
                ElseIf strMapItemType = "Output" Then
                    If strExpBoardType = "" Or strExpBoardIndex = "" Then
                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("OutputName", _
                                                    "System_Device_Output", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                                    " AND OutputID = N'" & Replace(strItemID, "'", "''") & "'")
                    Else

                        strItemValue = CyteTecon.CommonFunctions.getFieldValueWhere("OutputName", _
                                           "System_Device_Output_Exp", "SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "'" & " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'" & _
                                           "  AND ExpBoardType = N'" & Replace(strExpBoardType, "'", "''") & "'" & _
                                           "  AND ExpBoardIndex = N'" & Replace(strExpBoardIndex, "'", "''") & "'" & _
                                            " AND OutputID = N'" & Replace(strItemID, "'", "''") & "'")

                    End If
                End If

                ' Every detail row is placed on the map with its stored position, the map-wide
                ' icon size and paType. This includes rows whose name lookup found nothing.
                AddMapItemOnMapImage(strMapItemType, strItemValue, intMapPositionX, intMapPositionY, paType, intMapIconSize)
            Loop
        End If
        dtrList.Close()

        ' Runs after all items have been added, so RelocateMapItem sees the full set on peMapDef
        ' or peMapMo.
        If paType = "Definition" Then
            Call RelocateMapItem(peMapDef)
        Else
            Call RelocateMapItem(peMapMo)
        End If

    End Sub
End Class
