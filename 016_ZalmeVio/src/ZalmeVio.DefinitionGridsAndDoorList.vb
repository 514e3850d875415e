' Loads enabled doors from the System_Device_Door table into a list and binds it to a read-only
' grid, and links grid rows to the icons placed on the map picture peMapDef. A row and an icon
' match when the first ◆-separated segment of the icon's Tag equals the row's column 0 item ID.
' Focusing a row in the input or output grid outlines the matching icons in red. Double-clicking a
' row in the door lock, input or output grid shows that row's existing icon, or asks
' AddMapItemOnMapImage to create one when none matches. ShowDoorList fills the door list and then
' calls the grid setter for the chosen screen, so the door grids show data only after it runs.
Imports DevExpress
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Imports CyteTecon.Common

Partial Public Class ZalmeVio
  Inherits DevExpress.XtraEditors.XtraForm

#Region "Varible Area"

#End Region

#Region "Controls"

#End Region

#Region "Grid Control Event"

#Region "Definition Door List"

  ''' <summary>
  ''' Double-clicking a door lock row puts its icon on the definition map. An icon that is already
  ''' there is only made visible again, so repeated double-clicks on one item ID do not stack
  ''' duplicate icons.
  ''' </summary>
  Private Sub grdMapDefDoorLock_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMapDefDoorLock.DoubleClick

    Dim i As Integer = 0
    Dim colCount As Integer
    Dim iconIndex As Integer

    Dim deviceID As String = ""
    Dim itemID As String = ""
    Dim itemType As String = ""
    Dim pictureTag As String = ""
    Dim pictureTagArray() As String

    itemID = ""

    ' An empty grid, or a blank item ID in column 0, leaves nothing to match against icon tags, so
    ' the handler does nothing.
    If gvMapDefDoorLock.RowCount <= 0 Then Exit Sub
    If gvMapDefDoorLock.GetFocusedRowCellValue(gvMapDefDoorLock.Columns(0)) = "" Then Exit Sub

    deviceID = gvMapDefDoorLock.GetFocusedRowCellValue(gvMapDefDoorLock.Columns(1))

    itemType = gvMapDefDoorLock.GetFocusedRowCellValue(gvMapDefDoorLock.Columns(2))
    itemID = gvMapDefDoorLock.GetFocusedRowCellValue(gvMapDefDoorLock.Columns(0))

    colCount = peMapDef.Controls.Count

    ' Icon tags hold the item ID first, followed by other ◆-separated parts, and only that first
    ' segment is compared. For example, a tag of D12◆x splits into D12 and x, so it matches the
    ' row item ID D12.
    For i = 0 To colCount - 1
      pictureTag = peMapDef.Controls.Item(i).Tag

      pictureTagArray = pictureTag.Split("◆")
      pictureTag = pictureTagArray(0).ToString

      If pictureTag = itemID Then
        peMapDef.Controls.Item(i).Visible = True
        ' Leaving here on the first match skips the creation step below, so a new icon is added
        ' only when no icon carries this item ID.
        Exit Sub
      End If
    Next

    ' The icon size combo's selected index is passed through as the icon index. The fixed 30 and
    ' 30 arguments, the "Definition" mode and the "DoorLock" kind go to AddMapItemOnMapImage
    ' unchanged.
    iconIndex = cbeMapDefIconSize.SelectedIndex
    AddMapItemOnMapImage("DoorLock", itemID, 30, 30, "Definition", iconIndex)

  End Sub

  ''' <summary>
  ''' Selecting an input row highlights its icons. Every icon is first reset to transparent with an
  ''' UltraFlat border, then each icon whose tag's first segment equals the row item ID turns red
  ''' with a Simple border. Only the current row's icons stay marked, and there is no early exit, so
  ''' several matching icons are all marked.
  ''' </summary>
  Private Sub gvMapDefInputList_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvMapDefInput.FocusedRowChanged

    Dim i As Integer = 0
    Dim colCount As Integer

    Dim deviceID As String = ""
    Dim itemType As String = ""
    Dim itemID As String = ""
    Dim pictureTag As String = ""
    Dim pictureTagArray() As String

    Dim PicutureItem As DevExpress.XtraEditors.PictureEdit


    If gvMapDefInput.RowCount <= 0 Then Exit Sub
    If gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(0)) = "" Then Exit Sub

    deviceID = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(1))
    itemType = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(2))
    itemID = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(0))

    colCount = peMapDef.Controls.Count

    For i = 0 To colCount - 1
      ' Each control on peMapDef is assigned to a PictureEdit, so this loop expects the map to
      ' hold only PictureEdit icons.
      PicutureItem = peMapDef.Controls.Item(i)
      PicutureItem.BackColor = Color.Transparent
      PicutureItem.BorderStyle = BorderStyles.UltraFlat

      pictureTag = peMapDef.Controls.Item(i).Tag

      pictureTagArray = pictureTag.Split("◆")
      pictureTag = pictureTagArray(0).ToString

      If pictureTag = itemID Then
        PicutureItem.BackColor = Color.Red
        PicutureItem.BorderStyle = BorderStyles.Simple
      End If
    Next

  End Sub

  ''' <summary>
  ''' This follows the same show-or-create flow as the door lock grid. The difference is that the
  ''' kind passed on creation is the row's column 6 value rather than a fixed string, so one input
  ''' grid can produce icons of several sub types.
  ''' </summary>
  Private Sub grdMapDefInput_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMapDefInput.DoubleClick

    Dim i As Integer = 0
    Dim colCount As Integer
    Dim iconIndex As Integer

    Dim deviceID As String = ""
    Dim itemType As String = ""
    Dim itemID As String = ""
    Dim itemSubType As String = ""
    Dim pictureTag As String = ""
    Dim pictureTagArray() As String

    If gvMapDefInput.RowCount <= 0 Then Exit Sub
    If gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(0)) = "" Then Exit Sub

    deviceID = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(1))
    itemType = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(2))
    itemID = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(0))
    ' Column 6 holds the sub type that becomes the first argument to AddMapItemOnMapImage when no
    ' existing icon matches.
    itemSubType = gvMapDefInput.GetFocusedRowCellValue(gvMapDefInput.Columns(6))

    colCount = peMapDef.Controls.Count

    For i = 0 To colCount - 1
      pictureTag = peMapDef.Controls.Item(i).Tag

      pictureTagArray = pictureTag.Split("◆")
      pictureTag = pictureTagArray(0).ToString

      If pictureTag = itemID Then
        peMapDef.Controls.Item(i).Visible = True
        Exit Sub
      End If
    Next

    iconIndex = cbeMapDefIconSize.SelectedIndex
    AddMapItemOnMapImage(itemSubType, itemID, 30, 30, "Definition", iconIndex)

  End Sub

#End Region

#Region "Definition Relay List"

  ''' <summary>
  ''' Output rows use the same reset-then-highlight pass as input rows: all icons return to
  ''' transparent and UltraFlat, then the matching ones turn red with a Simple border.
  ''' </summary>
  Private Sub gvMapDefOutputList_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvMapDefOutput.FocusedRowChanged

    Dim i As Integer = 0
    Dim colCount As Integer

    Dim deviceID As String = ""
    Dim itemType As String = ""
    Dim itemID As String = ""
    Dim pictureTag As String = ""

    Dim pictureTagArray() As String

    Dim PicutureItem As DevExpress.XtraEditors.PictureEdit

    If gvMapDefOutput.RowCount <= 0 Then Exit Sub
    If gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(0)) = "" Then Exit Sub

    deviceID = gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(1))
    itemType = gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(2))
    itemID = gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(0))

    colCount = peMapDef.Controls.Count

    For i = 0 To colCount - 1

      PicutureItem = peMapDef.Controls.Item(i)
      PicutureItem.BackColor = Color.Transparent
      PicutureItem.BorderStyle = BorderStyles.UltraFlat

      pictureTag = peMapDef.Controls.Item(i).Tag

      pictureTagArray = pictureTag.Split("◆")
      pictureTag = pictureTagArray(0).ToString

      If pictureTag = itemID Then
        PicutureItem.BackColor = Color.Red
        PicutureItem.BorderStyle = BorderStyles.Simple
      End If
    Next

  End Sub

  ''' <summary>
  ''' Double-clicking an output row reveals its existing icon, or creates one of kind "Output" when
  ''' no icon tag starts with the row item ID.
  ''' </summary>
  Private Sub grdMapDefOutput_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMapDefOutput.DoubleClick

    Dim i As Integer = 0
    Dim colCount As Integer
    Dim iconIndex As Integer

    Dim deviceID As String = ""
    Dim itemType As String = ""
    Dim itemID As String = ""
    Dim pictureTag As String
    Dim pictureTagArray() As String

    If gvMapDefOutput.RowCount <= 0 Then Exit Sub
    If gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(0)) = "" Then Exit Sub

    itemType = gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(1))
    deviceID = gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(2))
    itemID = gvMapDefOutput.GetFocusedRowCellValue(gvMapDefOutput.Columns(0))

    colCount = peMapDef.Controls.Count

    For i = 0 To colCount - 1
      pictureTag = peMapDef.Controls.Item(i).Tag

      pictureTagArray = pictureTag.Split("◆")
      pictureTag = pictureTagArray(0).ToString

      If pictureTag = itemID Then
        peMapDef.Controls.Item(i).Visible = True
        Exit Sub
      End If
    Next

    iconIndex = cbeMapDefIconSize.SelectedIndex
    AddMapItemOnMapImage("Output", itemID, 30, 30, "Definition", iconIndex)

  End Sub

#End Region

#End Region

#Region "Sub Show Door List"

  ''' <summary>
  ''' Reloads the door list for one screen. A paType of "Definition" fills arMapDefDoorList and the
  ''' definition grid; any other value fills arMapMoDoorList and the monitoring grid. The list and
  ''' the grid source are cleared first, so a reload never appends to old rows.
  ''' </summary>
  Private Sub ShowDoorList(ByVal paAreaName As String, ByVal paFloorName As String, ByVal paType As String)
    Dim daSystem As System.Data.OleDb.OleDbDataReader
    Dim DeviceID As String

    Dim DoorID As String
    Dim DoorName As String
    Dim DoorLocationArea As String
    Dim DoorLocationFloor As String

    Dim DoorEntryReader As String
    Dim DoorExitReader As String

    Dim DoorExit As String
    Dim DoorContact As String
    Dim DoorRelay As String
    Dim DoorContactStatus As String = ""
    Dim DoorRelayStatus As String = ""
    Dim DoorArmStatus As String = ""
    Dim DoorStatus As String = ""
    Dim SystemWorkID As String
    Dim strSQL As String

    If paType = "Definition" Then
      arMapDefDoorList.Clear()
      grdMapDefDoor.DataSource = Nothing
    Else
      arMapMoDoorList.Clear()
      grdMapMoDoor.DataSource = Nothing
    End If

    ' A door counts as enabled unless DoorEnable is exactly '0', so a door whose flag is NULL is
    ' still listed.
    strSQL = "" : strSQL = "SELECT * FROM System_Device_Door"
    strSQL = strSQL & " WHERE (DoorEnable <> N'0' OR DoorEnable IS NULL)"

    ' The area and floor filter is skipped only when both names equal itmAll. If just one of them
    ' is itmAll, both conditions are still added, and that one compares against itmAll's own text.
    If paAreaName = itmAll And paFloorName = itmAll Then
    Else
      ' Single quotes are doubled so that names stay inside the N'' literals; for example, Lab's
      ' Wing becomes Lab''s Wing.
      strSQL = strSQL & " AND DoorLocationArea = N'" & Replace(paAreaName, "'", "''") & "' AND DoorLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
    End If

    ' The reader is consumed row by row and closed after the loop. ToString turns NULL columns
    ' into empty strings, so the list never holds DBNull values.
    daSystem = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
    While daSystem.Read()
      SystemWorkID = daSystem("SystemWorkID").ToString
      DeviceID = daSystem("DeviceID").ToString

      DoorID = daSystem("DoorID").ToString
      DoorName = daSystem("DoorName").ToString
      DoorLocationArea = daSystem("DoorLocationArea").ToString
      DoorLocationFloor = daSystem("DoorLocationFloor").ToString
      DoorEntryReader = daSystem("DoorEntryReader").ToString
      DoorExitReader = daSystem("DoorExitReader").ToString
      DoorExit = daSystem("DoorExit").ToString
      DoorContact = daSystem("DoorContact").ToString
      DoorRelay = daSystem("DoorRelay").ToString

      ' The status fields are reset on every row and left empty, so every listed door starts with
      ' blank contact, relay, door and arm statuses.
      DoorArmStatus = ""
      DoorStatus = ""
      DoorRelayStatus = ""
      DoorContactStatus = ""

      If paType = "Definition" Then
        ' Definition rows are DeviceList entries of kind "Door". They carry the door ID, with two
        ' empty strings in the slots between DeviceID and DoorID.
        arMapDefDoorList.Add(New DeviceList(DoorName, _
                                      DoorLocationArea, _
                                      DoorLocationFloor, _
                                      SystemWorkID, _
                                      DeviceID, _
                                      "", _
                                      "", _
                                      DoorID, _
                                      "Door"))
      Else
        ' Monitoring rows keep the entry and exit readers and the exit, contact and relay
        ' references, which the monitoring grid binds to hidden columns.
        arMapMoDoorList.Add(New DoorStatusClass(SystemWorkID, _
                                              DeviceID, _
                                              "", _
                                              "", _
                                              DoorID, _
                                              DoorName, _
                                              DoorLocationArea, _
                                              DoorLocationFloor, _
                                              DoorEntryReader, _
                                              DoorExitReader, _
                                              DoorExit, _
                                              DoorContact, _
                                              DoorRelay, _
                                              DoorContactStatus, _
                                              DoorRelayStatus, _
                                              DoorStatus, _
                                              DoorArmStatus))
      End If
    End While
    ' The reader is closed before binding, once every row has been copied into the list.
    daSystem.Close()

    If paType = "Definition" Then
      setMapDefDoorStatusGridDataSource(arMapDefDoorList)
    Else
      setMapMoDoorStatusGridDataSource(arMapMoDoorList)
      ' DoorStatusListCount records how many monitoring doors were loaded, and it is 0 when the
      ' query returns no rows.
      DoorStatusListCount = arMapMoDoorList.Count
    End If

  End Sub

#End Region

#Region "Sub Set Grid Control DataSource"

  ''' <summary>
  ''' Binds the definition door list and shapes its grid. Seven columns are mapped by index to
  ''' DeviceList properties through their field names, so the view must already have at least seven
  ''' columns.
  ''' </summary>
  Private Sub setMapDefDoorStatusGridDataSource(ByVal DataSource As ArrayList)

    Dim pMainGridView As DevExpress.XtraGrid.Views.Grid.GridView

    pMainGridView = gvMapDefDoor
    ' BeginUpdate and the EndUpdate at the end bracket all column changes so the view redraws
    ' once. The two calls must stay paired, or the view stays locked.
    pMainGridView.BeginUpdate()

    '-------------------------------------------------------------------------------------------------
    ' Setting The Main GridControl 
    '-------------------------------------------------------------------------------------------------
    grdMapDefDoor.DataSource = DataSource

    '-------------------------------------------------------------------------------------------------
    ' Setting The Main GridView  
    '-------------------------------------------------------------------------------------------------
    pMainGridView.Columns(0).FieldName = "DeviceName"
    pMainGridView.Columns(1).FieldName = "DeviceLocationArea"
    pMainGridView.Columns(2).FieldName = "DeviceLocationFloor"

    pMainGridView.Columns(3).FieldName = "SystemWorkID"
    pMainGridView.Columns(4).FieldName = "DeviceID"
    pMainGridView.Columns(5).FieldName = "ItemID"
    pMainGridView.Columns(6).FieldName = "ItemType"

    ' Captions index into grdColDoorStatus: index 2 labels the name column, 0 the area and 1 the
    ' floor. The monitoring grid reuses index 2 for its door name.
    pMainGridView.Columns(0).Caption = grdColDoorStatus(2)
    pMainGridView.Columns(1).Caption = grdColDoorStatus(0)
    pMainGridView.Columns(2).Caption = grdColDoorStatus(1)

    pMainGridView.Columns(3).Caption = "SystemWorkID"
    pMainGridView.Columns(4).Caption = "DeviceID"
    pMainGridView.Columns(5).Caption = "DoorID"
    pMainGridView.Columns(6).Caption = "ItemType"

    ' Only column 0, the name, remains visible. The hidden columns still hold the IDs and item
    ' type, and code can read them through the view.
    pMainGridView.Columns(1).Visible = False
    pMainGridView.Columns(2).Visible = False
    pMainGridView.Columns(3).Visible = False
    pMainGridView.Columns(4).Visible = False
    pMainGridView.Columns(5).Visible = False
    pMainGridView.Columns(6).Visible = False

    ' The grid is read-only and cannot add or delete rows, so its rows come from the bound list
    ' rather than from user edits.
    pMainGridView.OptionsBehavior.AllowAddRows = DefaultBoolean.False
    pMainGridView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
    pMainGridView.OptionsBehavior.Editable = False

    ' RefreshData re-reads the bound ArrayList, which raises no change notifications of its own.
    ' BestFitColumns then sizes the columns to the loaded text.
    pMainGridView.RefreshData()
    pMainGridView.ExpandAllGroups()

    pMainGridView.BestFitColumns()
    pMainGridView.FocusRectStyle = DrawFocusRectStyle.CellFocus
    ' Cell focus together with multi-select lets several door rows be selected at once.
    pMainGridView.OptionsSelection.MultiSelect = True

    pMainGridView.EndUpdate()
    pMainGridView = Nothing

  End Sub

  ''' <summary>
  ''' Applies the same shaping to the monitoring grid, with 17 columns bound by field name to
  ''' DoorStatusClass properties. Only the door name, contact status and relay status columns (3, 11
  ''' and 12) stay visible.
  ''' </summary>
  Private Sub setMapMoDoorStatusGridDataSource(ByVal DataSource As ArrayList)

    Dim pMainGridView As DevExpress.XtraGrid.Views.Grid.GridView

    pMainGridView = gvMapMoDoor
    pMainGridView.BeginUpdate()

    '-------------------------------------------------------------------------------------------------
    ' Setting The Main GridControl 
    '-------------------------------------------------------------------------------------------------
    grdMapMoDoor.DataSource = DataSource

    '-------------------------------------------------------------------------------------------------
    ' Setting The Main GridView  
    '-------------------------------------------------------------------------------------------------
    pMainGridView.Columns(0).FieldName = "SystemWorkID"
    pMainGridView.Columns(1).FieldName = "DeviceID"
    pMainGridView.Columns(2).FieldName = "DoorID"
    pMainGridView.Columns(3).FieldName = "DoorName"

    pMainGridView.Columns(4).FieldName = "DoorLocationArea"
    pMainGridView.Columns(5).FieldName = "DoorLocationFloor"

    pMainGridView.Columns(6).FieldName = "DoorEntryReader"
    pMainGridView.Columns(7).FieldName = "DoorExitReader"
    pMainGridView.Columns(8).FieldName = "DoorExit"
    pMainGridView.Columns(9).FieldName = "DoorContact"
    pMainGridView.Columns(10).FieldName = "DoorRelay"

    pMainGridView.Columns(11).FieldName = "DoorContactStatus"
    pMainGridView.Columns(12).FieldName = "DoorRelayStatus"
    pMainGridView.Columns(13).FieldName = "DoorStatus"
    pMainGridView.Columns(14).FieldName = "DoorArmStatus"

    pMainGridView.Columns(15).FieldName = "ExpBoardType"
    pMainGridView.Columns(16).FieldName = "ExpBoardIndex"

    pMainGridView.Columns(0).Caption = "SystemWorkID"
    pMainGridView.Columns(1).Caption = "DeviceID"
    pMainGridView.Columns(2).Caption = "DoorID"
    pMainGridView.Columns(3).Caption = grdColDoorStatus(2)

    pMainGridView.Columns(4).Caption = "DoorLocationArea"
    pMainGridView.Columns(5).Caption = "DoorLocationFloor"

    pMainGridView.Columns(6).Caption = "DoorEntryReader"
    pMainGridView.Columns(7).Caption = "DoorExitReader"
    pMainGridView.Columns(8).Caption = "DoorExit"
    pMainGridView.Columns(9).Caption = "DoorContact"
    pMainGridView.Columns(10).Caption = "DoorRelay"

    ' Captions 3 and 4 of grdColDoorStatus label the contact and relay status columns. Column 14's
    ' empty caption never shows, because that column is hidden below.
    pMainGridView.Columns(11).Caption = grdColDoorStatus(3)
    pMainGridView.Columns(12).Caption = grdColDoorStatus(4)
    pMainGridView.Columns(13).Caption = "DoorStatus"

    pMainGridView.Columns(14).Caption = ""
    pMainGridView.Columns(15).Caption = "ExpBoardType"
    pMainGridView.Columns(16).Caption = "ExpBoardIndex"

    pMainGridView.Columns(0).Visible = False
    pMainGridView.Columns(1).Visible = False
    pMainGridView.Columns(2).Visible = False
    pMainGridView.Columns(4).Visible = False
    pMainGridView.Columns(5).Visible = False

    pMainGridView.Columns(6).Visible = False
    pMainGridView.Columns(7).Visible = False
    pMainGridView.Columns(8).Visible = False
    pMainGridView.Columns(9).Visible = False
    pMainGridView.Columns(10).Visible = False

    pMainGridView.Columns(13).Visible = False
    pMainGridView.Columns(14).Visible = False
    pMainGridView.Columns(15).Visible = False
    pMainGridView.Columns(16).Visible = False

    pMainGridView.OptionsBehavior.AllowAddRows = DefaultBoolean.False
    pMainGridView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
    pMainGridView.OptionsBehavior.Editable = False

    ' The ArrayList is re-read and the columns are fitted before EndUpdate, so the single repaint
    ' shows final widths.
    pMainGridView.RefreshData()
    pMainGridView.ExpandAllGroups()

    pMainGridView.BestFitColumns()
    pMainGridView.FocusRectStyle = DrawFocusRectStyle.CellFocus
    pMainGridView.OptionsSelection.MultiSelect = True

    ' EndUpdate releases the lock taken by BeginUpdate and applies every column change in one
    ' repaint.
    pMainGridView.EndUpdate()
    pMainGridView = Nothing

  End Sub

#End Region

End Class
