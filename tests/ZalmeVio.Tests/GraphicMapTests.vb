Imports DevExpress.XtraGrid.Views.Grid

' The graphic map as 006 starts it ("ZalmeVio.exe id password"), on a database of the tests' own: one controller
' with a door (contact 1, relay 1, entry reader 1), a door lock (output 2), a siren (output 3) and a window
' contact (input 3), all in Lobby 1F.
<Collection("ZalmeVio")>
Public Class GraphicMapTests
    Implements IDisposable

    Friend Shared ReadOnly Devices As String() = {
        "INSERT INTO Data_Area (AreaName) VALUES (N'Lobby')",
        "INSERT INTO Data_AreaFloor (Floor) VALUES (N'1F')",
        "INSERT INTO Data_AreaFloor (Floor) VALUES (N'2F')",
        "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType) VALUES (N'1', N'1', N'Controller 1', N'" & Controller.IP & "', N'5000', N'VC4')",
        "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader, DoorExit, DoorContact, DoorRelay, DoorEnable)" &
        " VALUES (N'1', N'1', N'1', N'Front Door', N'Lobby', N'1F', N'1', N'2', N'1', N'1', N'1', N'1')",
        "INSERT INTO System_Device_Output (SystemWorkID, DeviceID, OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputEnable) VALUES (N'1', N'1', N'2', N'Gate Lock', N'Lobby', N'1F', N'1', N'1')",
        "INSERT INTO System_Device_Output (SystemWorkID, DeviceID, OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputEnable) VALUES (N'1', N'1', N'3', N'Siren', N'Lobby', N'1F', N'0', N'1')",
        "INSERT INTO System_Device_Input (SystemWorkID, DeviceID, InputID, InputStatusType, InputOPType, InputName, InputLocationArea, InputLocationFloor, InputType, InputEnable)" &
        " VALUES (N'1', N'1', N'3', N'0', N'0', N'Window', N'Lobby', N'1F', N'0', N'1')"}

    ''' <summary>
    ''' Set by each test that opens the form, and left Nothing in a test that fails before Map.Open.
    ''' Dispose relies on that Nothing to skip closing.
    ''' </summary>
    Private form As Global.ZalmeVio.ZalmeVio

    Public Sub New()
        ' xUnit builds a new instance for every test, so each test starts on a freshly dropped and
        ' rebuilt database holding only these rows.
        Map.NewDatabase(Devices)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Map.Close first closes every other open window, such as FireWarning or
        ' CommunicationStatus, then the form itself unless exit already disposed it.
        If form IsNot Nothing Then Map.Close(form)
    End Sub

    ''' <summary>
    ''' The controller's status: door contact 1 and input 3 (Log4Status), relays 1-3 (LogOutputStatus), arming.
    ''' </summary>
    Private Shared Sub SetStatus(ByVal strLog4 As String, ByVal strOutputs As String, Optional ByVal strArm As String = "0000")
        ' Clearing the table first keeps exactly one status row, so a later call replaces the
        ' state instead of adding a second controller.
        Map.Execute("DELETE FROM Comm_Device_Status")
        ' The '?' placeholders are filled by position in the order of the trailing arguments,
        ' whatever names Command gives the parameters. Log2Status and both 16-character expansion
        ' statuses are fixed at zeros.
        Map.Execute("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, DeviceName, DeviceIP, DeviceType, ConnectionStatus, CommunicationStatus, CommActivated, Log4Status, Log2Status," &
                    " LogOutputStatus, LogArmStatus, LogExpREOutputStatus1, LogExpREOutputStatus2) VALUES ('1', '1', 'Controller 1', ?, 'VC4', '1', '1', '1', ?, '0000', ?, ?, ?, ?)",
                    Controller.IP, strLog4, strOutputs, strArm, New String("0"c, 16), New String("0"c, 16))
    End Sub

    Private Function Icon(ByVal map As PictureBox, ByVal strName As String) As DevExpress.XtraEditors.PictureEdit
        ' Single throws when no icon, or more than one, carries that tooltip. Every lookup
        ' therefore also asserts that the icon exists exactly once.
        Return map.Controls.OfType(Of DevExpress.XtraEditors.PictureEdit).Single(Function(p) p.ToolTip = strName)
    End Function

    <Fact>
    Public Sub StartsWithIdAndPasswordWhenRight8IsGranted()
        ' Map.Open makes the process look started with these two arguments, then creates and shows
        ' the form, which runs its Load.
        form = Map.Open("admin", "admin")

        Assert.Equal("Graphic Map", form.lbMapViewTitle.Text)
        Assert.Equal({"", "All", "Lobby"}, form.cbeMapMoArea.Items.Cast(Of Object).ToArray())
        Assert.Equal({"Enable", "Disable"}, form.cbeMapDefEnable.Items.Cast(Of Object).ToArray())
        Assert.Equal("Unlock (3s)", form.DoorMenuStrip.Items(3).Text)
        Assert.True(form.tmrEventStatus.Enabled)
        Assert.True(form.tmrCommAndDeviceStatus.Enabled)
        Assert.True(form.tmrViewEventMngt.Enabled)
        ' The login must be logged exactly once, under the form's operation name.
        Assert.Equal({"admin|Login"}, Map.Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log WHERE ConLog_Operation = 'Graphic Map'"))
    End Sub

    <Fact>
    Public Sub DefinesAMapFromTheFloorsDevicesAndShowsItAgain()
        Dim plan As String = IO.Path.Combine(IO.Path.GetTempPath(), "zalmevio-plan.png")
        IO.File.WriteAllBytes(plan, Map.Png(200, 100))
        form = Map.Open("admin", "admin")
        form.TabbedControlGroup2.SelectedTabPage = form.tabMapDefinition
        form.cbeMapDefArea.Text = "Lobby"
        form.cbeMapDefFloor.Text = "1F"

        Assert.Equal("Front Door", form.gvMapDefDoor.GetRowCellValue(0, "DeviceName"))
        Assert.Equal("Gate Lock", form.gvMapDefDoorLock.GetRowCellValue(0, "DeviceName"))
        Assert.Equal("Siren", form.gvMapDefOutput.GetRowCellValue(0, "DeviceName"))
        Assert.Equal("Window", form.gvMapDefInput.GetRowCellValue(0, "DeviceName"))
        Assert.True(form.btMapDefOpenImage.Enabled)

        ' The floor plan through the open-file dialog.
        MakeTheFileDialogsFolder()
        ' PerformClick blocks in the modal dialog's loop. WhenShown's 100 ms timer keeps firing
        ' inside that loop, finds the dialog and chooses the file, which lets the click return.
        Map.WhenShown(Function(f) f.GetType().Name = "DialogForm", Sub(f) Map.ChooseFile(f, plan))
        form.btMapDefOpenImage.PerformClick()
        ' The plan is loaded at its own 200x100 size.
        Assert.Equal(New Size(200, 100), form.peMapDef.Image.Size)

        ' A double click places the door's icon once; it is dragged; the siren's icon is placed, then hidden.
        Map.DoubleClickRow(form.grdMapDefDoor, 0)
        ' A second double click on the same row must not add a second icon; otherwise Icon's
        ' Single on the next line would throw.
        Map.DoubleClickRow(form.grdMapDefDoor, 0)
        Dim door As DevExpress.XtraEditors.PictureEdit = Icon(form.peMapDef, "Front Door")
        Assert.Equal(New Point(30, 30), door.Location)
        ' Both mouse events carry the point (5,5), so the move comes from the cursor's screen
        ' delta. (340,320) minus (300,300) is (40,20), taking the icon from (30,30) to (70,50).
        Map.PressAndRelease(door, New Point(300, 300), New Point(340, 320))
        Assert.Equal(New Point(70, 50), door.Location)
        Map.DoubleClickRow(form.grdMapDefOutput, 0)
        Map.Raise(Icon(form.peMapDef, "Siren"), "OnDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        Assert.False(Icon(form.peMapDef, "Siren").Visible)
        ' The hidden siren still counts as a control, together with the door.
        Assert.Equal(2, form.peMapDef.Controls.Count)

        ' Index 3 is saved as MapIconSize 3, and index 1 as MapSizeMode 1, which reloads as Zoom.
        form.cbeMapDefIconSize.SelectedIndex = 3
        form.cbeMapDefSizeMode.SelectedIndex = 1
        Assert.Equal(New Size(46, 46), door.Size)
        Using messages As New MessageBoxes
            form.btMapDefSave.PerformClick()
            Assert.Equal({"The map was saved."}, messages.ToArray())
        End Using

        ' The last column compares to "1" because a picture was stored.
        Assert.Equal({"Lobby|1F|3|1|0|1"}, Map.Rows("SELECT MapLocationArea, MapLocationFloor, MapIconSize, MapSizeMode, MapEnable, MapImage IS NOT NULL FROM System_Map_Master"))
        ' Only the visible door is saved, at its dragged position. The hidden siren leaves no row.
        Assert.Equal({"Door|70|50|1|1|1"}, Map.Rows("SELECT MapItemType, MapItemPositionX, MapItemPositionY, SystemWorkID, DeviceID, ItemID FROM System_Map_Detail"))

        ' Choosing index 0 of the floors empties the map, so the reload below is proven to come
        ' from the database.
        form.cbeMapDefFloor.SelectedIndex = 0
        Assert.Empty(form.peMapDef.Controls)
        form.cbeMapDefFloor.Text = "1F"
        Assert.Equal(New Size(200, 100), form.peMapDef.Image.Size)
        Assert.Equal(DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom, form.peMapDef.Properties.SizeMode)
        Assert.Equal(New Point(70, 50), Icon(form.peMapDef, "Front Door").Location)
        ' One control after the reload: the hidden siren did not come back.
        Assert.Equal(1, form.peMapDef.Controls.Count)
    End Sub

    <Fact>
    Public Sub AFloorOutsideTheUsersAreasCanNeitherBeOpenedNorSaved()
        Map.Execute("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES (N'guard', N'Guard', N'pw')")
        Map.Execute("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'guard', N'8')")
        ' The guard's only area and floor is Lobby 2F, so Lobby 1F lies outside the user's areas.
        Map.Execute("INSERT INTO Security_User_Auth_AreaFloor (UserID, Auth_AreaFloor) VALUES (N'guard', N'Lobby || 2F')")
        form = Map.Open("guard", "pw")

        form.cbeMapDefArea.Text = "Lobby"
        form.cbeMapDefFloor.Text = "1F"
        Assert.False(form.btMapDefOpenImage.Enabled)
        Assert.False(form.btMapDefSave.Enabled)
        ' The door grid stays empty for the floor the user may not open.
        Assert.Equal(0, form.gvMapDefDoor.DataRowCount)

        form.cbeMapDefFloor.Text = "2F"
        Assert.True(form.btMapDefSave.Enabled)
    End Sub

    <Fact>
    Public Sub MonitoringShowsTheSavedMapAndFollowsTheControllersStatus()
        ' Each icon is written as type|item at (40,40) on a 400x300 plan. "Input_4|3" places input
        ' 3.
        Map.AddMap("Lobby", "1F", "Door|1", "DoorLock|2", "Output|3", "Input_4|3")
        ' Log4Status position 1 is door contact 1 and position 3 is input 3: '1' reads as Open and
        ' Active. In the outputs, relay 1 '1' is Unlocked, output 2 '0' is Locked and output 3 '1'
        ' is On.
        SetStatus("1010000000000000", "10100000")
        form = Map.Open("admin", "admin")
        form.cbeMapMoArea.Text = "Lobby"
        form.cbeMapMoFloor.Text = "1F"

        Assert.Equal(New Size(400, 300), form.peMapMo.Image.Size)
        Assert.Equal(4, form.peMapMo.Controls.Count)
        Dim doors As GridView = form.gvMapMoDoor
        ' The status reaches the grid only on a pass of the form's timer, so the test waits while
        ' pumping messages.
        Assert.True(Map.WaitFor(Function() "Open".Equals(doors.GetRowCellValue(0, "DoorContactStatus"))))
        Assert.Equal("Unlocked", doors.GetRowCellValue(0, "DoorRelayStatus"))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Front Door"), "DOLU"))
        Assert.Equal("Locked", form.gvMapMoDoorLock.GetRowCellValue(0, "OutputStatus"))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Gate Lock"), "DCLL"))
        Assert.Equal("On", form.gvMapMoOutput.GetRowCellValue(0, "OutputStatus"))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Siren"), "OUP_ON"))
        Assert.Equal("Active", form.gvMapMoInput.GetRowCellValue(0, "InputStatus"))
        Assert.Equal("General", form.gvMapMoInput.GetRowCellValue(0, "InputType"))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Window"), "INP_ON"))

        ' Contact '0' now reads as Closed and input '3' as Short. Relay 1 '0' is Locked, and
        ' output 2 '1' turns the gate lock's icon to DCLU.
        SetStatus("0030000000000000", "01000000")
        Assert.True(Map.WaitFor(Function() "Closed".Equals(doors.GetRowCellValue(0, "DoorContactStatus"))))
        Assert.Equal("Locked", doors.GetRowCellValue(0, "DoorRelayStatus"))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Front Door"), "DCLL"))
        ' The gate lock's icon can change after the door's row has, so it is awaited too.
        Assert.True(Map.WaitFor(Function() Map.Shows(Icon(form.peMapMo, "Gate Lock"), "DCLU")))
        Assert.Equal("Short", form.gvMapMoInput.GetRowCellValue(0, "InputStatus"))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Window"), "INP_SHRT"))
    End Sub

    <Fact>
    Public Sub ACutOrShortedDoorContactShowsOnItsIconAndPollingGoesOnAfterAFailedPass()
        Map.AddMap("Lobby", "1F", "Door|1")
        ' A '2' at door contact 1 reads as Cut.
        SetStatus("2000000000000000", "00000000")
        form = Map.Open("admin", "admin")
        form.cbeMapMoArea.Text = "Lobby"
        form.cbeMapMoFloor.Text = "1F"
        Dim doors As GridView = form.gvMapMoDoor
        Assert.True(Map.WaitFor(Function() "Cut".Equals(doors.GetRowCellValue(0, "DoorContactStatus"))))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Front Door"), "INP_CUT"))

        ' A controller numbered past the form's 255 status slots fails every pass after controller 1's row.
        Map.Execute("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, ConnectionStatus) VALUES ('1', '300', '1')")
        ' Waits one second for nothing, pumping messages so that several status passes run against
        ' the out-of-range row.
        Map.WaitFor(Function() False, 1)
        ' Once passes go on after failing, the '3' shows up as Short.
        Map.Execute("UPDATE Comm_Device_Status SET Log4Status = '3000000000000000' WHERE DeviceID = '1'")
        Assert.True(Map.WaitFor(Function() "Short".Equals(doors.GetRowCellValue(0, "DoorContactStatus"))))
        Assert.True(Map.Shows(Icon(form.peMapMo, "Front Door"), "INP_SHRT"))
    End Sub

    <Fact>
    Public Sub ANewEventShowsItsMapUnlessPinnedAndAFireEventOpensTheFireWindow()
        Map.AddMap("Lobby", "1F", "Door|1")
        Map.AddMap("Lobby", "2F")
        ' An event already a minute old when the form opens must not switch the map's floor.
        Map.AddEvent("0", "5", "Lobby", "1F", DateTime.Now.AddMinutes(-1))
        form = Map.Open("admin", "admin")
        Map.WaitFor(Function() False, 1)
        Assert.Equal("", form.cbeMapMoFloor.Text)

        Map.AddEvent("0", "0", "Lobby", "2F")
        ' A fresh event on 2F switches the floor. The person label joins LogPersonLastName and
        ' LogRFID as "Kim/12345678".
        Assert.True(Map.WaitFor(Function() form.lblMapMoESStatus.Text = "Event 0-0"))
        Assert.Equal("2F", form.cbeMapMoFloor.Text)
        Assert.Equal("Kim/12345678", form.lblMapMoESPersonName.Text)

        ' Pinned: the following events leave the floor and status label alone, but the type-3
        ' event still opens FireWarning.
        form.ceMapMoFix.Checked = True
        Map.AddEvent("0", "1", "Lobby", "1F")
        Map.AddEvent("3", "0", "Lobby", "1F")
        Assert.True(Map.WaitFor(Function() Map.OpenForm(Of CyteTecon.FireWarning)() IsNot Nothing))
        Assert.Equal("2F", form.cbeMapMoFloor.Text)
        Assert.Equal("Event 0-0", form.lblMapMoESStatus.Text)

        form.ceMapMoFix.Checked = False
        ' Unpinned again, an event on 1F moves the map there.
        Map.AddEvent("0", "8", "Lobby", "1F")
        Assert.True(Map.WaitFor(Function() form.cbeMapMoFloor.Text = "1F"))
        Assert.True(Map.WaitFor(Function() form.lblMapMoESStatus.Text = "Event 0-8"))
        Assert.Equal(Color.OrangeRed, form.lblMapMoESStatus.BackColor)
        ' The 1F map holds only the door icon.
        Assert.Equal(1, form.peMapMo.Controls.Count)
    End Sub

    <Fact>
    Public Sub AnIconsMenuOrAStatusCellControlsTheDeviceAndTheCommandReachesTheController()
        Map.AddMap("Lobby", "1F", "Door|1", "DoorLock|2")
        SetStatus("0000000000000000", "00000000")
        form = Map.Open("admin", "admin")
        form.cbeMapMoArea.Text = "Lobby"
        form.cbeMapMoFloor.Text = "1F"
        ' Waiting for the first status pass makes both grids filled before an icon or a cell is
        ' clicked.
        Assert.True(Map.WaitFor(Function() "Locked".Equals(form.gvMapMoDoorLock.GetRowCellValue(0, "OutputStatus"))))

        Using controller As New Controller
            ' A click on an icon selects its grid row; its menu unlocks the door for 3 seconds.
            Map.PressAndRelease(Icon(form.peMapMo, "Front Door"), New Point(100, 100), New Point(100, 100), MouseButtons.Right)
            Assert.True(form.gvMapMoDoor.IsRowSelected(0))
            Assert.Equal("Front Door", form.DoorMenuStrip.Items(0).Text)
            Map.Raise(form.DoorMenuStrip, "OnItemClicked", New ToolStripItemClickedEventArgs(form.DoorMenuStrip.Items(3)))
            form.DoorMenuStrip.Close()
            ' The command is queued in Comm_Send_Packet, and the unlock is logged with the user's
            ' ID.
            Assert.Equal({"OPC0|1|1|30"}, Map.Rows("SELECT PacketCommand, PacketData1, PacketData2, PacketData3 FROM Comm_Send_Packet"))
            Assert.Equal({"u|01|Door Unlocked|Front Door|admin"}, Map.Rows("SELECT LogType, LogStatus, LogStatusName, LogDoorName, LogPersonID FROM Log_Device_Normal"))
            Assert.NotNull(Map.OpenForm(Of CyteTecon.CommunicationStatus)())

            ' A click on the door lock's status cell, confirmed, unlocks it until it is locked again.
            form.tabMapMoDevice.SelectedTabPageIndex = 1
            ' Pumping lets the newly selected tab lay out its grid, so ClickCell can take a
            ' displayed cell rectangle.
            Application.DoEvents()
            Using messages As New MessageBoxes
                Map.ClickCell(form.grdMapMoDoorLock, 0, "OutputStatus")
                Assert.Equal({"Gate Lock - Unlock?"}, messages.ToArray())
            End Using
            ' Last: the first packet in PacketIDX order is the door's unlock.
            Assert.Equal("OPC0|2|1|65535", Map.Rows("SELECT PacketCommand, PacketData1, PacketData2, PacketData3 FROM Comm_Send_Packet ORDER BY PacketIDX").Last())

            controller.SendQueued()
            ' Both queued packets end up with status SC and result OK0000, and the controller has
            ' received two OPC0 commands.
            Assert.Equal({"SCOK0000", "SCOK0000"}, Map.Rows("SELECT PacketStatus + PacketResult FROM Comm_Send_Packet ORDER BY PacketIDX"))
            Assert.Equal(2, controller.Received("OPC0").Length)
        End Using
    End Sub

    <Fact>
    Public Sub CleanupDeletesOldViewRowsAndLogOutAndExitAreConfirmed()
        form = Map.Open("admin", "admin")
        ' Of the three rows (eleven minutes old, now, and two years ahead), the cleanup pass keeps
        ' only the one stamped now (status 1).
        Map.AddEvent("0", "0", "Lobby", "1F", DateTime.Now.AddMinutes(-11))
        Map.AddEvent("0", "1", "Lobby", "1F")
        Map.AddEvent("0", "2", "Lobby", "1F", DateTime.Now.AddYears(2))
        ' The tick handler is called directly rather than waiting for the timer's interval.
        Map.Raise(form, "tmrViewEventMngt_Tick", form.tmrViewEventMngt, EventArgs.Empty)
        Assert.Equal({"1"}, Map.Rows("SELECT LogStatus FROM Log_Device_Normal_View"))

        Dim asked As Boolean
        ' Logging out shows the Login window. The handler answers it as admin so the form stays
        ' open for the exit below.
        Map.WhenShown(Function(f) TypeOf f Is CyteTecon.Login,
                      Sub(f)
                          asked = True
                          f.Controls.Find("teUserID", True)(0).Text = "admin"
                          f.Controls.Find("tePassword", True)(0).Text = "admin"
                          DirectCast(f.Controls.Find("btOK", True)(0), Button).PerformClick()
                      End Sub)
        Using messages As New MessageBoxes
            Map.Raise(form, "lkLogout_Click", form.lkLogout, EventArgs.Empty)
            Assert.True(asked)
            Map.Raise(form, "lkExit_Click", form.lkExit, EventArgs.Empty)
            ' Both confirmations go through MessageBoxes, which records their texts in order.
            Assert.Equal({"Do you want to log out?", "Do you want to close the graphic map?"}, messages.ToArray())
        End Using
        Assert.True(form.IsDisposed)
        ' Logout and exit each write one Logout row.
        Assert.Equal({"admin|Logout", "admin|Logout"}, Map.Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log WHERE ConLog_ConType = 'Logout'"))
    End Sub

End Class
