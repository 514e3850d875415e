' Drives the monitoring and definition map views of the form, where each device is a PictureEdit
' child placed on a map picture. A floor change on the monitoring side resets the status arrays,
' clears the view, checks the user's area rights, and only then loads the image, icons and device
' grids. Each icon's Tag holds "◆"-separated fields: a key matched against grid column 0, then X
' and Y in map coordinates. RelocateMapItem scales those X and Y values by the picture's size over
' mMapWidth and mMapHeight. On the definition map, MouseDown and MouseUp share moud, moux and mouy
' to drag icons, double-click hides an icon, and the door and door-lock grids highlight, restore
' or add icons.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports Microsoft.VisualBasic
Imports System.Data.Sql
Imports CyteTecon


Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Everything the old floor showed is cleared before the permission check, so a floor the user
    ''' may not view leaves an empty map and empty grids rather than the previous floor's data.
    ''' </summary>
    Private Sub cbeMapMoFloor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeMapMoFloor.SelectedIndexChanged
        ' Each status table is replaced with a fresh 101 x 256 array, because VB array bounds are
        ' upper indexes. Any status from the previous floor is dropped.
        arConnectionStatus = New String(100, 255) {}
        arCommunicationStatus = New String(100, 255) {}
        arCommActivated = New String(100, 255) {}
        arLogMainInput4Status = New String(100, 255) {}
        arLogMainInput2Status = New String(100, 255) {}
        arLogMainOutputStatus = New String(100, 255) {}
        arLogMainArmStatus = New String(100, 255) {}
        arLogExpAEInput4Status1 = New String(100, 255) {}
        arLogExpAEInput4Status2 = New String(100, 255) {}
        arLogExpAEInput2Status1 = New String(100, 255) {}
        arLogExpAEInput2Status2 = New String(100, 255) {}
        arLogExpREOutputStatus1 = New String(100, 255) {}
        arLogExpREOutputStatus2 = New String(100, 255) {}
        arLogExpREInput2Status1 = New String(100, 255) {}
        arLogExpREInput2Status2 = New String(100, 255) {}

        ' Selecting the "all" floor also forces the area to the "all" value, so the pair stays
        ' consistent.
        If Me.cbeMapMoFloor.Text = itmAll Then
            Me.cbeMapMoArea.Text = itmAll
        End If

        mCrtFloor = Me.cbeMapMoFloor.Text


        ' The fix checkbox can be used only while a non-blank floor is selected.
        If Me.cbeMapMoFloor.Text.Trim <> "" Then
            Me.ceMapMoFix.Enabled = True
        Else
            Me.ceMapMoFix.Enabled = False
        End If


        Me.peMapMo.Image = Nothing

        ' The group caption reads "Area - Floor" only when both are filled. Otherwise it is set to
        ' a single space.
        If Me.cbeMapMoArea.Text.Trim <> "" And Me.cbeMapMoFloor.Text.Trim <> "" Then
            Me.grpMapMoDetail.Text = Me.cbeMapMoArea.Text + " - " + Me.cbeMapMoFloor.Text
        Else
            Me.grpMapMoDetail.Text = " "
        End If

        Me.peMapMo.Controls.Clear()
        Me.grdMapMoDoor.DataSource = Nothing
        Me.grdMapMoDoorLock.DataSource = Nothing
        Me.grdMapMoOutput.DataSource = Nothing
        Me.grdMapMoInput.DataSource = Nothing


        Dim flgCheckUser As Boolean = False

        ' Access is granted when the first authority entry is the all-locations value, or when the
        ' area or floor is blank. Otherwise an entry must equal "Area || Floor" exactly, after
        ' both are trimmed. For example, area "B1" and floor "F2" need the entry "B1 || F2".
        If UserAdministrativeAuthority.gUserAuthAreaList(0) = MapLocationAll Or Me.cbeMapMoArea.Text.Trim = "" Or Me.cbeMapMoFloor.Text.Trim = "" Then
            flgCheckUser = True
        Else
            Dim iRow As Integer = 0

            For iRow = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1 Step 1
                If UserAdministrativeAuthority.gUserAuthAreaList(iRow) = Me.cbeMapMoArea.Text.Trim & " || " & Me.cbeMapMoFloor.Text.Trim Then
                    flgCheckUser = True
                End If
            Next
        End If

        If flgCheckUser = False Then
            Exit Sub
        End If

        ' The map image is loaded first, then the icons, then the four device grids, and
        ' SyncMapMoItem runs last, after all of them are filled.
        ShowMapImage(Me.cbeMapMoArea.Text, Me.cbeMapMoFloor.Text, "Monitoring")


        ShowMapItem(Me.cbeMapMoArea.Text, Me.cbeMapMoFloor.Text, "Monitoring")


        ShowDoorList(Me.cbeMapMoArea.Text, Me.cbeMapMoFloor.Text, "Monitoring")
        ShowDoorLockList(Me.cbeMapMoArea.Text, Me.cbeMapMoFloor.Text, "Monitoring")
        ShowOutputList(Me.cbeMapMoArea.Text, Me.cbeMapMoFloor.Text, "Monitoring")
        ShowInputList(Me.cbeMapMoArea.Text, Me.cbeMapMoFloor.Text, "Monitoring")

        SyncMapMoItem()

    End Sub

    ''' <summary>
    ''' The icon size is chosen by index: 0→24, 1→28, 2→32, 3→46, 4→52, and anything else→32. Door
    ''' and DoorLock icons get the full size, and every other icon is 8 pixels smaller. For example,
    ''' index 2 gives 32x32 doors and 24x24 outputs. Hidden icons are resized too, because they stay
    ''' in Controls.
    ''' </summary>
    Private Sub cbeMapDefIconSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeMapDefIconSize.SelectedIndexChanged
        Dim iRow As Integer = 0
        Dim iSize As Integer = 0
        Dim itmCount As Integer = Me.peMapDef.Controls.Count

        If itmCount = 0 Then
            Exit Sub
        End If

        For iRow = 0 To itmCount - 1 Step 1
            Select Case Me.cbeMapDefIconSize.SelectedIndex
                Case 0
                    iSize = 24
                Case 1
                    iSize = 28
                Case 2
                    iSize = 32
                Case 3
                    iSize = 46
                Case 4
                    iSize = 52
                Case Else
                    iSize = 32
            End Select

            Select Case Me.peMapDef.Controls.Item(iRow).Name
                Case "Door", "DoorLock"
                    Me.peMapDef.Controls.Item(iRow).Size = New System.Drawing.Size(iSize, iSize)
                Case Else
                    Me.peMapDef.Controls.Item(iRow).Size = New System.Drawing.Size(iSize - 8, iSize - 8)
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Resizing either map re-places its icons, so they keep their relative place on the stretched
    ''' image.
    ''' </summary>
    Private Sub peMapMo_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles peMapMo.SizeChanged
        RelocateMapItem(Me.peMapMo)
    End Sub

    Private Sub peMapDef_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles peMapDef.SizeChanged
        RelocateMapItem(Me.peMapDef)
    End Sub

    ''' <summary>
    ''' Each icon is positioned at its stored map coordinate times the picture/map size ratio. For
    ''' example, with a 1000x800 map shown at 500x400, the tag "K◆200◆100" places the icon at (100,
    ''' 50).
    ''' </summary>
    Private Sub RelocateMapItem(ByVal paMapType As DevExpress.XtraEditors.PictureEdit)
        Dim vTag() As String
        Dim n As Integer
        Dim iWidth As Double, iHeight As Double
        Dim itmRate_Width As Double, itmRate_Height As Double
        Dim sTag As String

        iWidth = paMapType.Width
        iHeight = paMapType.Height

        ' Any failure aborts the loop silently and leaves the remaining icons where they were.
        ' This includes a tag with fewer than three fields, a non-numeric coordinate, or a zero
        ' map size that overflows CInt.
        Try

            itmRate_Width = iWidth / mMapWidth
            itmRate_Height = iHeight / mMapHeight

            For n = 0 To paMapType.Controls.Count - 1 Step 1
                sTag = paMapType.Controls.Item(n).Tag

                'ItemType & Delimiter(TagName)(floorName)XLocation & delimiter & YLocation

                vTag = sTag.Split("◆"c)

                paMapType.Controls.Item(n).Location = New System.Drawing.Point(CInt(CInt(vTag(1)) * itmRate_Width), CInt(CInt(vTag(2)) * itmRate_Height))
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Only indexes 0 to 2 change the mode. Any other index, such as -1 with no selection, keeps
    ''' the current mode.
    ''' </summary>
    Private Sub cbeMapDefSizeMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeMapDefSizeMode.SelectedIndexChanged

        Select Case cbeMapDefSizeMode.SelectedIndex
            Case 0
                Me.peMapDef.Properties.SizeMode = PictureSizeMode.Stretch
            Case 1
                Me.peMapDef.Properties.SizeMode = PictureSizeMode.Zoom
            Case 2
                Me.peMapDef.Properties.SizeMode = PictureSizeMode.Squeeze
        End Select

    End Sub

    Private Sub btOpenMapImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapDefOpenImage.Click
        ' The DevExpress open-file dialog loads the chosen image into the definition map.
        Me.peMapDef.LoadImage()
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapDefSave.Click

        ' A blank area or floor disables the save button and skips SaveMapInfo.
        If Me.cbeMapDefArea.Text = "" Or Me.cbeMapDefFloor.Text = "" Then
            Me.btMapDefSave.Enabled = False
            Exit Sub
        End If

        SaveMapInfo()

    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This uses the same blank guard as save. The deletion then runs only after the user
        ' confirms with Yes, and both selectors are cleared once it is done.
        If Me.cbeMapDefArea.Text = "" Or Me.cbeMapDefFloor.Text = "" Then
            Me.btMapDefSave.Enabled = False
            Exit Sub
        End If

        Dim n As MsgBoxResult
        n = MsgBox(msg0005, vbYesNo + vbQuestion, "VantagePoint")
        If n = vbNo Then
            Exit Sub
        End If

        DeleteMapInfo(Me.cbeMapDefArea.Text, Me.cbeMapDefFloor.Text)

        Me.cbeMapDefArea.Text = ""
        Me.cbeMapDefFloor.Text = ""
    End Sub


    ''' <summary>
    ''' The press stores the cursor's screen position for the drag in MouseUp. It then looks up the
    ''' icon's tooltip in the door, door-lock, output and input grids. A match switches to that
    ''' grid's tab (index 0 to 3), selects the row and focuses its status column. All four searches
    ''' run, so a name found in several grids ends on the last matching tab.
    ''' </summary>
    Friend Sub peMapItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim peMapItem As DevExpress.XtraEditors.PictureEdit
        peMapItem = sender

        moud = True
        moux = Cursor.Position.X
        mouy = Cursor.Position.Y

        Dim sDevName As String
        Dim sToolTip As String = peMapItem.ToolTip

        Try
            ' The search moves the focused row through every row in turn. When nothing matches,
            ' focus is left on the grid's last row.
            For iRow As Integer = 0 To Me.gvMapMoDoor.RowCount - 1 Step 1
                Me.gvMapMoDoor.FocusedRowHandle = iRow
                sDevName = Me.gvMapMoDoor.GetFocusedRowCellValue(Me.gvMapMoDoor.Columns("DoorName"))

                If sDevName = sToolTip Then
                    Me.tabMapMoDevice.SelectedTabPageIndex = 0
                    Me.gvMapMoDoor.ClearSelection()
                    Me.gvMapMoDoor.SelectRow(iRow)
                    Me.gvMapMoDoor.FocusedRowHandle = iRow

                    Me.gvMapMoDoor.FocusedColumn = Me.gvMapMoDoor.Columns("DoorRelayStatus")
                    Exit For
                End If
            Next

            For iRow As Integer = 0 To Me.gvMapMoDoorLock.RowCount - 1 Step 1
                Me.gvMapMoDoorLock.FocusedRowHandle = iRow
                sDevName = Me.gvMapMoDoorLock.GetFocusedRowCellValue(Me.gvMapMoDoorLock.Columns("OutputName"))

                If sDevName = sToolTip Then
                    Me.tabMapMoDevice.SelectedTabPageIndex = 1
                    Me.gvMapMoDoorLock.ClearSelection()
                    Me.gvMapMoDoorLock.SelectRow(iRow)
                    Me.gvMapMoDoorLock.FocusedRowHandle = iRow

                    Me.gvMapMoDoorLock.FocusedColumn = Me.gvMapMoDoorLock.Columns("OutputStatus")

                    Exit For
                End If
            Next

            For iRow As Integer = 0 To Me.gvMapMoOutput.RowCount - 1 Step 1
                Me.gvMapMoOutput.FocusedRowHandle = iRow
                sDevName = Me.gvMapMoOutput.GetFocusedRowCellValue(Me.gvMapMoOutput.Columns("OutputName"))

                If sDevName = sToolTip Then
                    Me.tabMapMoDevice.SelectedTabPageIndex = 2
                    Me.gvMapMoOutput.ClearSelection()
                    Me.gvMapMoOutput.SelectRow(iRow)
                    Me.gvMapMoOutput.FocusedRowHandle = iRow

                    Me.gvMapMoOutput.FocusedColumn = Me.gvMapMoOutput.Columns("OutputStatus")
                    Exit For
                End If
            Next

            For iRow As Integer = 0 To Me.gvMapMoInput.RowCount - 1 Step 1
                Me.gvMapMoInput.FocusedRowHandle = iRow
                sDevName = Me.gvMapMoInput.GetFocusedRowCellValue(Me.gvMapMoInput.Columns("InputName"))

                If sDevName = sToolTip Then
                    Me.tabMapMoDevice.SelectedTabPageIndex = 3

                    Me.gvMapMoInput.ClearSelection()
                    Me.gvMapMoInput.SelectRow(iRow)
                    Me.gvMapMoInput.FocusedRowHandle = iRow

                    Me.gvMapMoInput.FocusedColumn = Me.gvMapMoInput.Columns("InputStatus")
                    Exit For
                End If
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' On the monitoring map, releasing the mouse opens the context menu for the icon type, with
    ''' the first menu item retitled to the device name. Input icons and other types get no menu.
    ''' </summary>
    Friend Sub peMapItem_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim peMapItem As DevExpress.XtraEditors.PictureEdit
        Dim imov As Integer, imoy As Integer
        peMapItem = sender


        If peMapItem.Parent.Name = "peMapMo" Then

            Select Case peMapItem.Name
                Case "Door"
                    Me.DoorMenuStrip.Items.Item(0).Text = peMapItem.ToolTip
                    peMapItem.ContextMenuStrip = Me.DoorMenuStrip
                    peMapItem.ContextMenuStrip.Show(Cursor.Position.X, Cursor.Position.Y)
                Case "DoorLock"
                    Me.DoorLockMenuStrip.Items.Item(0).Text = peMapItem.ToolTip
                    peMapItem.ContextMenuStrip = Me.DoorLockMenuStrip
                    peMapItem.ContextMenuStrip.Show(Cursor.Position.X, Cursor.Position.Y)
                Case "Output"
                    Me.OutputMenuStrip.Items.Item(0).Text = peMapItem.ToolTip
                    peMapItem.ContextMenuStrip = Me.OutputMenuStrip
                    peMapItem.ContextMenuStrip.Show(Cursor.Position.X, Cursor.Position.Y)
            End Select

        Else
            ' Anywhere else, the icon moves by the screen distance since MouseDown. For example,
            ' pressing at (500,300) and releasing at (530,290) moves it 30 right and 10 up.
            If moud = True Then

                imov = moux - Cursor.Position.X
                imoy = mouy - Cursor.Position.Y
                peMapItem.Left = peMapItem.Left - imov
                peMapItem.Top = peMapItem.Top - imoy

                ' The icon is clamped inside peMapDef. Zero is applied first, and then the far
                ' edge minus the icon's own size.
                If peMapItem.Left <= 0 Then peMapItem.Left = 0
                If peMapItem.Top <= 0 Then peMapItem.Top = 0
                If peMapItem.Left >= Me.peMapDef.Width - peMapItem.Width Then peMapItem.Left = Me.peMapDef.Width - peMapItem.Width
                If peMapItem.Top >= Me.peMapDef.Height - peMapItem.Height Then peMapItem.Top = Me.peMapDef.Height - peMapItem.Height

                peMapItem.Properties.BorderStyle = BorderStyles.UltraFlat

            End If
        End If
    End Sub


    ''' <summary>
    ''' On the definition map the icon is only hidden, not removed. grdMapDefDoor_DoubleClick can
    ''' show it again, and it still takes part in resizing and relocation.
    ''' </summary>
    Private Sub peMapItem_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim peMapItem As DevExpress.XtraEditors.PictureEdit
        peMapItem = sender

        If peMapItem.Parent.Name = "peMapDef" Then
            peMapItem.Visible = False
        End If

        ' Clearing moud stops a following MouseUp from treating the release as a drag.
        moud = False
    End Sub

    ''' <summary>
    ''' Focusing a door row resets every definition icon to transparent with a flat border. It then
    ''' paints red with a simple border each icon whose first tag field equals the row's column 0
    ''' value.
    ''' </summary>
    Private Sub gvMapDefDoorList_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles gvMapDefDoor.FocusedRowChanged
        Dim iRow As Integer = 0

        Dim itmCount As Integer

        Dim itmValue As String = ""
        Dim itmValue2 As String
        Dim itmValue3 As String = ""
        Dim vTag() As String

        Dim peMapItens As DevExpress.XtraEditors.PictureEdit

        itmValue2 = ""

        ' An empty grid or a blank key in column 0 leaves the icons as they are.
        If Me.gvMapDefDoor.RowCount <= 0 Then
            Exit Sub
        End If

        If Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(0)) = ("") Then
            Exit Sub
        End If


        itmValue = Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(1))
        itmValue3 = Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(2))
        itmValue2 = Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(0))



        Dim sItemTag As String

        itmCount = Me.peMapDef.Controls.Count

        For iRow = 0 To itmCount - 1 Step 1
            ' This cast needs every child of peMapDef to be a PictureEdit. Another control type
            ' would throw here, because this handler has no Try.
            peMapItens = Me.peMapDef.Controls.Item(iRow)

            peMapItens.BackColor = Color.Transparent
            peMapItens.BorderStyle = BorderStyles.UltraFlat

            'ItemType & Delimiter(TagName)(floorName)XLocation & delimiter & YLocation

            sItemTag = Me.peMapDef.Controls.Item(iRow).Tag
            vTag = sItemTag.Split("◆"c)
            sItemTag = vTag(0).ToString

            If sItemTag = itmValue2 Then
                peMapItens.BackColor = Color.Red
                peMapItens.BorderStyle = BorderStyles.Simple
            End If

        Next

    End Sub

    ''' <summary>
    ''' Double-clicking a door row first looks for an icon whose first tag field equals column 0. If
    ''' one exists, it is made visible again and nothing is added. This undoes a hide, so each door
    ''' key gets at most one icon through this path.
    ''' </summary>
    Private Sub grdMapDefDoor_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMapDefDoor.DoubleClick
        Dim iRow As Integer = 0
        Dim itmCount As Integer
        Dim sItemLocationX As String = ""
        Dim sItemTag2 As String
        Dim sItemTag3 As String = ""

        Dim sItemTag As String
        Dim vTag() As String

        sItemTag2 = ""

        If Me.gvMapDefDoor.RowCount <= 0 Then
            Exit Sub
        End If

        If Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(0)) = ("") Then
            Exit Sub
        End If

        sItemLocationX = Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(1))
        sItemTag3 = Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(2))
        sItemTag2 = Me.gvMapDefDoor.GetFocusedRowCellValue(Me.gvMapDefDoor.Columns.Item(0))


        itmCount = Me.peMapDef.Controls.Count

        For iRow = 0 To itmCount - 1 Step 1
            sItemTag = Me.peMapDef.Controls.Item(iRow).Tag
            vTag = sItemTag.Split("◆"c)
            sItemTag = vTag(0).ToString

            If sItemTag = sItemTag2 Then
                Me.peMapDef.Controls.Item(iRow).Visible = True
                Exit Sub
            End If
        Next

        Dim index As Integer

        index = Me.cbeMapDefIconSize.SelectedIndex

        ' No icon exists yet, so a new Door icon is created with the fixed arguments 30 and 30 and
        ' the current icon-size index.
        AddMapItemOnMapImage("Door", sItemTag2, 30, 30, "Definition", index)

    End Sub

    ''' <summary>
    ''' This mirrors the door handler for door locks, highlighting in red every icon whose first tag
    ''' field equals the focused row's column 0 value.
    ''' </summary>
    Private Sub gvMapDefDoorLockList_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles gvMapDefDoorLock.FocusedRowChanged


        Dim iRow As Integer = 0

        Dim itmCount As Integer

        Dim itmValue As String = ""
        Dim itmValue2 As String
        Dim itmValue3 As String = ""
        Dim vTag() As String

        Dim peMapItens As DevExpress.XtraEditors.PictureEdit

        itmValue2 = ""

        ' An empty grid or a blank column 0 key exits before any icon colours are reset.
        If Me.gvMapDefDoorLock.RowCount <= 0 Then
            Exit Sub
        End If

        If Me.gvMapDefDoorLock.GetFocusedRowCellValue(Me.gvMapDefDoorLock.Columns.Item(0)) = ("") Then
            Exit Sub
        End If

        itmValue = Me.gvMapDefDoorLock.GetFocusedRowCellValue(Me.gvMapDefDoorLock.Columns.Item(1))
        itmValue3 = Me.gvMapDefDoorLock.GetFocusedRowCellValue(Me.gvMapDefDoorLock.Columns.Item(2))
        itmValue2 = Me.gvMapDefDoorLock.GetFocusedRowCellValue(Me.gvMapDefDoorLock.Columns.Item(0))

        Dim sItemTag As String

        itmCount = Me.peMapDef.Controls.Count

        For iRow = 0 To itmCount - 1 Step 1
            ' Every child must be a PictureEdit, because this assignment casts each one.
            peMapItens = Me.peMapDef.Controls.Item(iRow)

            peMapItens.BackColor = Color.Transparent
            peMapItens.BorderStyle = BorderStyles.UltraFlat

            'ItemType & Delimiter(TagName)(floorName)XLocation & delimiter & YLocation

            sItemTag = Me.peMapDef.Controls.Item(iRow).Tag
            vTag = sItemTag.Split("◆"c)
            sItemTag = vTag(0).ToString

            If sItemTag = itmValue2 Then
                peMapItens.BackColor = Color.Red
                peMapItens.BorderStyle = BorderStyles.Simple
            End If

        Next

    End Sub


End Class
