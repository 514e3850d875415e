' Keeps the map screens in step with the device grids, and stores or reloads a map's layout and
' background picture in the database. Two sync passes hide each icon on the definition or
' monitoring picture whose tagged item ID is no longer listed in the matching device grid.
' SaveMapInfo replaces the stored master and detail rows for the selected area and floor, then
' hands the new master IDX to SaveMapImageToDB, so the image write must come after the master
' insert. RetriveMapImageFROMDB clears one of the two pictures, including its icons, and loads the
' stored image and size mode back into it. Icons are told apart by control Name: Door, DoorLock,
' Input_4, Input_2 and Output.
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Map Process Related Functions"

    ''' <summary>
    ''' Hides each icon on peMapDef whose ID matches no column 0 value in the grid for its kind.
    ''' Visibility is only ever set to False here, so an icon hidden earlier is not shown again when
    ''' its item returns. An icon whose grid has no rows keeps its visibility, and controls with any
    ''' other name are skipped.
    ''' </summary>
    Private Sub SyncMapDefItem()
        Dim bolIsInDB As Boolean
        Dim i, j, intItemCnt As Integer
        Dim strItemNo As String = ""

        bolIsInDB = False
        intItemCnt = peMapDef.Controls.Count
        If intItemCnt = 0 Then Exit Sub

        For i = 0 To intItemCnt - 1
            Dim tgInfo As String
            Dim tgParts() As String
            Dim tgItemID As String
            Dim tgCntName As String
            tgInfo = peMapDef.Controls(i).Tag
            ' For a Tag of "12◆rest", tgItemID is "12"; a Tag with no "◆" is used whole as the ID.
            tgParts = tgInfo.Split("◆")
            tgItemID = tgParts(0).ToString()
            tgCntName = peMapDef.Controls(i).Name
            If tgCntName = "Door" Then
                Dim intItemTotal As Integer
                intItemTotal = gvMapDefDoor.RowCount
                If intItemTotal > 0 Then
                    For j = 0 To intItemTotal - 1
                        ' Rows are read by moving the grid's focus, so after the pass each grid
                        ' consulted has its last row focused.
                        gvMapDefDoor.FocusedRowHandle = j
                        strItemNo = gvMapDefDoor.GetFocusedRowCellValue(gvMapDefDoor.Columns(0))
                        ' The loop keeps going after a match; one matching row anywhere in the
                        ' grid is enough to keep the icon.
                        If tgItemID = strItemNo Then
                            bolIsInDB = True
                        End If
                    Next
                    If bolIsInDB = False Then
                        peMapDef.Controls(i).Visible = False
                    End If
                    ' Reset so the next icon starts unmatched, since one flag is shared by all
                    ' icon kinds.
                    bolIsInDB = False
                End If
            ElseIf tgCntName = "DoorLock" Then
                Dim intItemTotal As Integer
                intItemTotal = gvMapDefDoorLock.RowCount
                If intItemTotal > 0 Then
                    For j = 0 To intItemTotal - 1
                        gvMapDefDoorLock.FocusedRowHandle = j
                        strItemNo = gvMapDefDoorLock.GetFocusedRowCellValue(gvMapDefDoorLock.Columns(0))
                        If tgItemID = strItemNo Then
                            bolIsInDB = True
                        End If
                    Next
                    If bolIsInDB = False Then
                        peMapDef.Controls(i).Visible = False
                    End If
                    bolIsInDB = False
                End If
            ElseIf tgCntName = "Input_4" Or tgCntName = "Input_2" Then
                Dim intItemTotal As Integer
                intItemTotal = gvMapDefInput.RowCount
                If intItemTotal > 0 Then
                    For j = 0 To intItemTotal - 1
                        gvMapDefInput.FocusedRowHandle = j
                        strItemNo = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(0))
                        If tgItemID = strItemNo Then
                            bolIsInDB = True
                        End If
                    Next
                    If bolIsInDB = False Then
                        peMapDef.Controls(i).Visible = False
                    End If
                    bolIsInDB = False
                End If
            ElseIf tgCntName = "Output" Then
                Dim intItemTotal As Integer
                intItemTotal = gvMapDefOutput.RowCount
                If intItemTotal > 0 Then
                    For j = 0 To intItemTotal - 1
                        gvMapDefOutput.FocusedRowHandle = j
                        strItemNo = gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(0))
                        If tgItemID = strItemNo Then
                            bolIsInDB = True
                        End If
                    Next
                    If bolIsInDB = False Then
                        peMapDef.Controls(i).Visible = False
                    End If
                    bolIsInDB = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same pass as SyncMapDefItem, but on peMapMo and its grids. Here the ID sits in column 3 for
    ''' doors, door locks and outputs, and in column 6 for inputs. RelocateMapItem then gets the
    ''' picture once every icon has been checked.
    ''' </summary>
    Private Sub SyncMapMoItem()
        Dim bolIsInDB As Boolean
        Dim i, j, intItemCnt As Integer
        Dim strItemNo As String = ""

        bolIsInDB = False
        intItemCnt = peMapMo.Controls.Count
        If intItemCnt = 0 Then Exit Sub

        ' Any exception ends the pass and its message is shown. Icons after that point keep their
        ' visibility, and RelocateMapItem is not called.
        Try
            For i = 0 To intItemCnt - 1
                Dim tgInfo As String
                Dim tgParts() As String
                Dim tgItemID As String
                Dim tgCntName As String
                tgInfo = peMapMo.Controls(i).Tag
                tgParts = tgInfo.Split("◆")
                tgItemID = tgParts(0).ToString()

                tgCntName = peMapMo.Controls(i).Name
                If tgCntName = "Door" Then
                    Dim intItemTotal As Integer
                    intItemTotal = gvMapMoDoor.RowCount
                    If intItemTotal > 0 Then
                        For j = 0 To intItemTotal - 1
                            gvMapMoDoor.FocusedRowHandle = j
                            strItemNo = gvMapMoDoor.GetFocusedRowCellValue(gvMapMoDoor.Columns(3))
                            If tgItemID = strItemNo Then
                                bolIsInDB = True
                            End If
                        Next
                        If bolIsInDB = False Then
                            peMapMo.Controls(i).Visible = False
                        End If
                        bolIsInDB = False
                    End If
                ElseIf tgCntName = "DoorLock" Then
                    Dim intItemTotal As Integer
                    intItemTotal = gvMapMoDoorLock.RowCount
                    If intItemTotal > 0 Then
                        For j = 0 To intItemTotal - 1
                            gvMapMoDoorLock.FocusedRowHandle = j
                            strItemNo = gvMapMoDoorLock.GetFocusedRowCellValue(gvMapMoDoorLock.Columns(3))
                            If tgItemID = strItemNo Then
                                bolIsInDB = True
                            End If
                        Next
                        If bolIsInDB = False Then
                            peMapMo.Controls(i).Visible = False
                        End If
                        bolIsInDB = False
                    End If
                ElseIf tgCntName = "Input_4" Or tgCntName = "Input_2" Then
                    Dim intItemTotal As Integer
                    intItemTotal = gvMapMoInput.RowCount
                    If intItemTotal > 0 Then
                        For j = 0 To intItemTotal - 1
                            gvMapMoInput.FocusedRowHandle = j
                            ' Inputs carry their ID in column 6, unlike the column 3 used by the
                            ' other monitoring grids.
                            strItemNo = gvMapMoInput.GetFocusedRowCellValue(gvMapMoInput.Columns(6))
                            If tgItemID = strItemNo Then
                                bolIsInDB = True
                            End If
                        Next
                        If bolIsInDB = False Then
                            peMapMo.Controls(i).Visible = False
                        End If
                        bolIsInDB = False
                    End If
                ElseIf tgCntName = "Output" Then
                    Dim intItemTotal As Integer
                    intItemTotal = gvMapMoOutput.RowCount
                    If intItemTotal > 0 Then
                        For j = 0 To intItemTotal - 1
                            gvMapMoOutput.FocusedRowHandle = j
                            strItemNo = gvMapMoOutput.GetFocusedRowCellValue(gvMapMoOutput.Columns(3))
                            If tgItemID = strItemNo Then
                                bolIsInDB = True
                            End If
                        Next
                        If bolIsInDB = False Then
                            peMapMo.Controls(i).Visible = False
                        End If
                        bolIsInDB = False
                    End If
                End If
            Next
            ' Reached only when the whole loop finishes without an exception.
            RelocateMapItem(peMapMo)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "VantagePoint")
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites the saved layout for the area and floor chosen in the definition combos. Both
    ''' tables are cleared for that pair, one master row is inserted, and its IDX is looked up. The
    ''' picture is stored against that IDX, and one detail row is added per visible icon. Hidden
    ''' icons, such as those SyncMapDefItem turned off, are left out of the stored layout. The
    ''' confirmation message comes after the last insert.
    ''' </summary>
    Private Sub SaveMapInfo()
        Dim tgDBLoca, tgDBFloor As String
        Dim i, tgWidth, tgHight, tgPosX, tgPosY, tgObjCnt, tgIconSize As Integer
        Dim tgIDX, tgParentIDX, tgModeID, tgEnable As String
        Dim tgDeviceType, tgItemID, tgDeviceID, tgItemSWID As String
        Dim tgExpansionBoard, tgExpansionBoardIndex, tgItemTip As String
        Dim tgSQL As String
        tgDBLoca = cbeMapDefArea.Text
        tgDBFloor = cbeMapDefFloor.Text
        ' Width and height are those of the picture editor control, not of the image inside it.
        tgWidth = peMapDef.Size.Width
        tgHight = peMapDef.Size.Height

        ' Enable and icon size are saved as combo indexes; with nothing selected the stored value
        ' is -1.
        tgEnable = cbeMapDefEnable.SelectedIndex
        tgIconSize = cbeMapDefIconSize.SelectedIndex
        ' The size mode is stored as the combo index too: RetriveMapImageFROMDB turns "0", "1" and
        ' "2" back into Stretch, Zoom and Squeeze. With no choice made the picture keeps its Stretch.
        tgModeID = Math.Max(cbeMapDefSizeMode.SelectedIndex, 0)
        ' The All entry is saved under MapLocationAll rather than its display text.
        If tgDBLoca = itmAll Then
            tgDBLoca = MapLocationAll
        End If
        If tgDBFloor = itmAll Then
            tgDBFloor = MapLocationAll
        End If
        ' Quotes are doubled once here, and the escaped text is reused in every later statement
        ' and lookup for this pair; for example B'1 becomes B''1.
        tgDBLoca = Replace(tgDBLoca, "'", "''")
        tgDBFloor = Replace(tgDBFloor, "'", "''")
        ' Deleting before inserting makes a save replace any earlier layout for the pair instead
        ' of adding a second master row. The IDX lookup below depends on there being only the new
        ' row.
        tgSQL = "DELETE FROM System_Map_Master"
        tgSQL &= " WHERE MapLocationArea = N'" & tgDBLoca & "'"
        tgSQL &= " AND MapLocationFloor = N'" & tgDBFloor & "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(tgSQL)
        tgSQL = "DELETE FROM System_Map_Detail"
        tgSQL &= " WHERE MapLocationArea = N'" & tgDBLoca & "'"
        tgSQL &= " AND MapLocationFloor = N'" & tgDBFloor & "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(tgSQL)

        tgSQL = "INSERT INTO System_Map_Master"
        tgSQL &= "(MapLocationArea, MapLocationFloor, MapImageWidth, MapImageHeight, MapIconSize, MapSizeMode, MapEnable)"
        tgSQL &= " VALUES("
        tgSQL &= "N'" & tgDBLoca & "',"
        tgSQL &= "N'" & tgDBFloor & "',"
        tgSQL &= "" & tgWidth & ","
        tgSQL &= "" & tgHight & ","
        tgSQL &= "" & tgIconSize & ","
        tgSQL &= "N'" & tgModeID & "',"
        tgSQL &= "N'" & tgEnable & "')"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(tgSQL)

        ' The new row's IDX is found by area and floor, which returns the row just inserted
        ' because the old ones were deleted. It comes back as a string and is passed to CInt for
        ' each detail row.
        tgIDX = CyteTecon.CommonFunctions.getFieldValueWhere("IDX", "System_Map_Master", "MapLocationArea = N'" & tgDBLoca & "' AND MapLocationFloor = N'" & tgDBFloor & "'")

        'save image in db
        SaveMapImageToDB(tgIDX)
        tgItemTip = ""
        tgDeviceType = ""
        tgObjCnt = peMapDef.Controls.Count
        For i = 0 To tgObjCnt - 1
            Dim tgMapItem As DevExpress.XtraEditors.PictureEdit
            ' Every child of peMapDef is treated as a PictureEdit; a child of another type makes
            ' this assignment throw.
            tgMapItem = peMapDef.Controls(i)
            If tgMapItem.Visible = True Then
                tgItemSWID = ""
                tgItemID = ""
                tgDeviceID = ""
                tgExpansionBoard = ""
                tgExpansionBoardIndex = ""
                ' The icon's tooltip holds the device name used in every lookup below. Its quotes
                ' are doubled before it goes into the WHERE clauses.
                tgItemTip = Replace(tgMapItem.ToolTip, "'", "''")

                ' Doors are looked up only in System_Device_Door, with no expansion-board
                ' fallback, so their expansion fields stay empty.
                If tgMapItem.Name = "Door" Then
                    tgDeviceType = "Door"
                    tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Door", "DoorName = N'" & tgItemTip & "'")
                    tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Door", "DoorName = N'" & tgItemTip & "'")
                    tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("DoorID", "System_Device_Door", "DoorName = N'" & tgItemTip & "'")
                ElseIf tgMapItem.Name = "DoorLock" Then
                    tgDeviceType = "DoorLock"
                    tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Output", "OutputName = N'" & tgItemTip & "'")
                    tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Output", "OutputName = N'" & tgItemTip & "'")
                    tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("OutputID", "System_Device_Output", "OutputName = N'" & tgItemTip & "'")

                    ' If any of the three values is missing from the main output table, all three
                    ' are fetched again from System_Device_Output_Exp, together with the board
                    ' type and index. For an output found in the main table, the board type and
                    ' index stay empty.
                    If tgItemSWID = "" Or tgItemID = "" Or tgDeviceID = "" Then
                        tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgExpansionBoard = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardType", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgExpansionBoardIndex = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardIndex", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("OutputID", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")

                    End If

                ElseIf tgMapItem.Name = "Output" Then
                    tgDeviceType = "Output"
                    tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Output", "OutputName = N'" & tgItemTip & "'")
                    tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Output", "OutputName = N'" & tgItemTip & "'")
                    tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("OutputID", "System_Device_Output", "OutputName = N'" & tgItemTip & "'")

                    If tgItemSWID = "" Or tgItemID = "" Or tgDeviceID = "" Then
                        tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgExpansionBoard = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardType", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgExpansionBoardIndex = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardIndex", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                        tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("OutputID", "System_Device_Output_Exp", "OutputName = N'" & tgItemTip & "'")
                    End If

                ElseIf tgMapItem.Name = "Input_4" Then
                    tgDeviceType = "Input_4"
                    tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Input", "InputName = N'" & tgItemTip & "'")
                    tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Input", "InputName  = N'" & tgItemTip & "'")
                    tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("InputID", "System_Device_Input", "InputName  = N'" & tgItemTip & "'")

                    If tgItemSWID = "" Or tgItemID = "" Or tgDeviceID = "" Then
                        tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgExpansionBoard = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardType", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgExpansionBoardIndex = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardIndex", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("InputID", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                    End If

                ElseIf tgMapItem.Name = "Input_2" Then
                    tgDeviceType = "Input_2"
                    tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Input", "InputName = N'" & tgItemTip & "'")
                    tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Input", "InputName  = N'" & tgItemTip & "'")
                    tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("InputID", "System_Device_Input", "InputName  = N'" & tgItemTip & "'")

                    If tgItemSWID = "" Or tgItemID = "" Or tgDeviceID = "" Then
                        tgItemSWID = CyteTecon.CommonFunctions.getFieldValueWhere("SystemWorkID", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgItemID = CyteTecon.CommonFunctions.getFieldValueWhere("DeviceID", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgExpansionBoard = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardType", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgExpansionBoardIndex = CyteTecon.CommonFunctions.getFieldValueWhere("ExpBoardIndex", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                        tgDeviceID = CyteTecon.CommonFunctions.getFieldValueWhere("InputID", "System_Device_Input_Exp", "InputName = N'" & tgItemTip & "'")
                    End If
                End If
                ' Positions are the icon's Location within peMapDef, in that control's pixels.
                tgPosX = tgMapItem.Location.X
                tgPosY = tgMapItem.Location.Y

                ' The names cross over here. tgItemID holds the table's DeviceID, and tgDeviceID
                ' holds the DoorID, OutputID or InputID, which goes into the ItemID column.
                tgSQL = "INSERT INTO System_Map_Detail"
                tgSQL &= "(IDX, MapLocationArea, MapLocationFloor, MapItemType,  MapItemPositionX, MapItemPositionY, SystemWorkID, DeviceID, ItemID, ExpBoardType, ExpBoardIndex)"
                tgSQL &= " VALUES("
                tgSQL &= "" & CInt(tgIDX) & ","
                tgSQL &= "N'" & tgDBLoca & "',"
                tgSQL &= "N'" & tgDBFloor & "',"
                tgSQL &= "N'" & tgDeviceType & "',"
                tgSQL &= "" & tgPosX & ","
                tgSQL &= "" & tgPosY & ","
                tgSQL &= "N'" & Replace(tgItemSWID, "'", "''") & "',"
                tgSQL &= "N'" & Replace(tgItemID, "'", "''") & "',"
                tgSQL &= "N'" & Replace(tgDeviceID, "'", "''") & "',"
                tgSQL &= "N'" & Replace(tgExpansionBoard, "'", "''") & "',"
                tgSQL &= "N'" & Replace(tgExpansionBoardIndex, "'", "''") & "')"
                CyteTecon.DatabaseHelper.cmdExcuteNonQuery(tgSQL)
            End If
        Next
        MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
    End Sub

    ''' <summary>
    ''' Writes the picture on peMapDef as JPEG bytes into the MapImage column of the master row with
    ''' the given IDX. Nothing is written when there is no picture or the IDX is empty. A failure
    ''' during encoding or the update is shown in a message box, and SaveMapInfo then goes on to
    ''' save the icons.
    ''' </summary>
    Private Sub SaveMapImageToDB(ByVal paMapIDX As String)
        Dim intMapIDX As Integer
        Dim strQry As String = ""

        If peMapDef.Image Is Nothing Or paMapIDX = "" Then Exit Sub
        ' The string IDX is converted to Integer here, outside the Try, so text that is not a
        ' number throws out of this method.
        intMapIDX = paMapIDX

        strQry = "UPDATE System_Map_Master"
        strQry &= " SET MapImage = @MapImage"
        strQry &= " WHERE IDX = @IDX"

        ' The connection string is built from the shared login, catalog and server values in
        ' CyteTecon.Common, the same way RetriveMapImageFROMDB builds it.
        Dim tgSqlConn As New SqlClient.SqlConnection("Password=" & CyteTecon.Common.gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & CyteTecon.Common.gDatabaseLoginID & ";Initial Catalog=" & CyteTecon.Common.gDatabaseName & ";Data Source=" & CyteTecon.Common.gDatabaseServer)
        Dim tgSqlCmd As New SqlClient.SqlCommand(strQry, tgSqlConn)

        'Put image into stream
        Dim ms As MemoryStream = New MemoryStream
        Try
            ' Saving as JPEG re-encodes the picture with lossy compression, whatever format it was
            ' loaded in.
            peMapDef.Image.Save(ms, ImageFormat.Jpeg)

            'converts stream to the bytes - SQLserver likes bytes
            Dim binarr((ms.Length - 1)) As Byte
            ' Save leaves the stream position at the end, so it is rewound before reading. The
            ' array's upper bound of ms.Length - 1 gives exactly ms.Length bytes.
            ms.Position = 0
            ms.Read(binarr, 0, ms.Length)

            'sql parameter
            Dim param1 As New SqlClient.SqlParameter("@MapImage", SqlDbType.VarBinary, binarr.Length, ParameterDirection.Input, False, Nothing, Nothing, Nothing, DataRowVersion.Current, binarr)
            ' The second argument becomes the parameter's initial value, which is replaced by the
            ' integer IDX just below.
            Dim param2 As New SqlClient.SqlParameter("@IDX", "IDX")
            tgSqlCmd.Parameters.Add(param1)
            tgSqlCmd.Parameters.Add(param2)
            param2.Value = intMapIDX

            'Open connection and execute update
            tgSqlConn.Open()
            tgSqlCmd.ExecuteNonQuery()
            tgSqlConn.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "VantagePoint")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the stored image and size mode of the master row with the given IDX. They go into
    ''' peMapDef when paType is "Definition" and into peMapMo for any other value. The target
    ''' picture and all its icons are cleared first, so they stay empty when no row matches or
    ''' reading fails. Every error is swallowed by the empty Catch, with no message.
    ''' </summary>
    Private Sub RetriveMapImageFROMDB(ByVal paMapIDX As Integer, ByVal paType As String)
        Dim strQry As String = "SELECT IDX, MapImage, MapSizeMode FROM System_Map_Master WHERE IDX = N'" & paMapIDX & "'"

        Dim tgSqlConn As New SqlClient.SqlConnection("Password=" & CyteTecon.Common.gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & CyteTecon.Common.gDatabaseLoginID & ";Initial Catalog=" & CyteTecon.Common.gDatabaseName & ";Data Source=" & CyteTecon.Common.gDatabaseServer)
        Dim tgSqlCmd As New SqlClient.SqlCommand(strQry, tgSqlConn)
        Dim tgSQLDR As SqlClient.SqlDataReader
        Dim tgSizeMode As String
        tgSizeMode = "0"
        If paType = "Definition" Then
            peMapDef.Image = Nothing
            peMapDef.Controls.Clear()
        Else
            peMapMo.Image = Nothing
            peMapMo.Controls.Clear()
        End If
        Try
            tgSqlConn.Open()
            ' CloseConnection makes closing the reader also close the connection. The Finally
            ' closes it as well, covering paths where the reader was never opened or never closed.
            tgSQLDR = tgSqlCmd.ExecuteReader(CommandBehavior.CloseConnection)

            If tgSQLDR.Read Then

                ' Calling GetBytes with a Nothing buffer returns the field's length in bytes,
                ' which sizes the array before the second call copies the data. A NULL MapImage
                ' makes this throw, and the empty Catch leaves the picture blank.
                Dim imgArr((tgSQLDR.GetBytes(1, 0, Nothing, 0, Integer.MaxValue) - 1)) As Byte
                tgSQLDR.GetBytes(1, 0, imgArr, 0, imgArr.Length)
                ' The stream is not disposed, because an image built with Image.FromStream needs
                ' its stream open for as long as the image is used.
                Dim ms As New MemoryStream(imgArr)
                ' The mode comes back as the text SaveMapInfo stored; any value other than "0",
                ' "1" or "2" falls to Zoom.
                tgSizeMode = tgSQLDR("MapSizeMode")
                If paType = "Definition" Then
                    peMapDef.Image = Image.FromStream(ms)
                    Select Case tgSizeMode
                        Case "0"
                            peMapDef.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
                        Case "1"
                            peMapDef.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
                        Case "2"
                            peMapDef.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
                        Case Else
                            peMapDef.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
                    End Select
                Else
                    peMapMo.Image = Image.FromStream(ms)
                    Select Case tgSizeMode
                        Case "0"
                            peMapMo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
                        Case "1"
                            peMapMo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
                        Case "2"
                            peMapMo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
                        Case Else
                            peMapMo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
                    End Select
                End If

            End If
            tgSQLDR.Close()
        Catch
        Finally
            tgSqlConn.Close()
        End Try
    End Sub

#End Region

End Class
