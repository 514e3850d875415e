Imports DevExpress.XtraGrid.Views.Grid

' The commands of device monitoring and control: queued for the selected rows, logged as "u" events, followed in
' the CommunicationStatus window, and sent by the comm module to the controller stand-in.
<Collection("IxnoRio")>
Public Class ControlTests
    Implements IClassFixture(Of ControllerStandIn), IDisposable

    Private ReadOnly controller As ControllerStandIn
    Private ReadOnly form As Global.IxnoRio.IxnoRio

    ''' <summary>
    ''' Runs before each test. The order matters: the database is rebuilt first, then the form opens
    ''' on it, and only then is the module connected, since ConnectModule needs the form's database
    ''' already open.
    ''' </summary>
    Public Sub New(ByVal fixture As ControllerStandIn)
        controller = fixture
        DeviceControl.NewDatabase()
        form = DeviceControl.Open("admin", "admin")
        controller.ConnectModule()
    End Sub

    ''' <summary>
    ''' Undoes the constructor in reverse: the module's socket is dropped before the form and any
    ''' windows it opened are closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        controller.DisconnectModule()
        DeviceControl.Close(form)
    End Sub

    ''' <summary>
    ''' Looked up by field name on each call rather than cached, so a test always reads the grid the
    ''' form currently holds.
    ''' </summary>
    Private Function Doors() As GridView
        Return DeviceControl.Grid(form, "gvDoorStatus")
    End Function

    Private Function Outputs() As GridView
        Return DeviceControl.Grid(form, "gvOutputStatus")
    End Function

    Private Function Inputs() As GridView
        Return DeviceControl.Grid(form, "gvInputStatus")
    End Function

    ''' <summary>
    ''' The queued commands: command, then data 1 to 5.
    ''' </summary>
    Private Shared Function Queued() As String()
        ' Each row is its fields joined by "|", so unused data columns show as empty fields, as in
        ' "OPM0|1|2|||".
        Return DeviceControl.Rows("SELECT PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5 FROM Comm_Send_Packet ORDER BY PacketIDX")
    End Function

    ''' <summary>
    ''' The "u" events: status code, text, door (or output), area, operator.
    ''' </summary>
    Private Shared Function UserEvents() As String()
        ' Read from the view, which supplies door and area names; the count check on
        ' Log_Device_Normal below confirms the event is stored once in the base table.
        Return DeviceControl.Rows("SELECT LogStatus, LogStatusName, LogDoorName, LogLocationArea, LogPersonID FROM Log_Device_Normal_View WHERE LogType = 'u' ORDER BY LogIDX")
    End Function

    <Fact>
    Public Sub DoorButtonsQueueForTheSelectedDoorsAndTheCommandsReachTheController()
        ' Rows 0 and 1 are the Front Door and Back Lock, so one click queues two commands: OPC0
        ' for the main relay and OPC1 for the relay-board lock.
        DeviceControl.SelectRows(Doors(), 0, 1)
        DeviceControl.Click(form, "btDoorUnlock5Sec")
        DeviceControl.SelectRows(Doors(), DeviceControl.RowOf(Doors(), "DoorName", "Front Door"))
        DeviceControl.Click(form, "btDoorModeClosure")

        Assert.Equal({"OPC0|1|1|50|0|0", "OPC1|1100000200|1|50|0|0", "OPM0|1|2|||"}, Queued())
        Assert.Equal({"01|Door Unlocked (5s)|Front Door|Lobby|admin", "01|Door Unlocked (5s)|Back Lock|Lobby|admin", "32|Output Unlocked Mode|Front Door|Lobby|admin"}, UserEvents())
        Assert.Equal(1, CInt(DeviceControl.Rows("SELECT COUNT(*) FROM Log_Device_Normal WHERE LogType = 'u' AND LogStatus = '32'")(0)))
        Dim status As CyteTecon.CommunicationStatus = DeviceControl.OpenForm(Of CyteTecon.CommunicationStatus)()
        Assert.Equal("DEVICE_CONTROL", status.gCommunicationType)

        ' One pass of the module's send loop; rows stay queued until this runs.
        controller.Send()

        Assert.Single(controller.Received("OPC0"))
        Assert.Single(controller.Received("OPC1"))
        Assert.Single(controller.Received("OPM0"))
        Assert.Equal({"SC", "SC", "SC"}, DeviceControl.Rows("SELECT PacketStatus FROM Comm_Send_Packet ORDER BY PacketIDX"))
        ' WaitFor pumps messages so the status window's timer can move its progress label to all
        ' three rows sent.
        Assert.True(DeviceControl.WaitFor(Function() DeviceControl.Field(Of Label)(status, "lbProgress").Text = "3 / 3"))
    End Sub

    <Fact>
    Public Sub ALockedDoorsRelayCellUnlocksItAfterAConfirm()
        Dim row As Integer = DeviceControl.RowOf(Doors(), "DoorName", "Front Door")
        ' The relay cell's text comes from Comm_Device_Status, which Seed filled with all zeros,
        ' so the form has to show Locked before a click can offer Unlock.
        Assert.True(DeviceControl.WaitFor(Function() "Locked".Equals(Doors().GetRowCellValue(row, "DoorRelayStatus"))))
        ' Started before the click because the confirm box is modal; the watcher's timer keeps
        ' ticking inside its message loop and answers Yes.
        Dim messages As List(Of String) = DeviceControl.WatchMessageBoxes(DialogResult.Yes)
        DeviceControl.ClickCell(Doors(), row, "DoorRelayStatus")

        Assert.Equal({"Unlock?"}, messages.ToArray())
        Assert.Equal({"OPC0|1|1|65535|0|0"}, Queued())
        controller.Send()
        Assert.Single(controller.Received("OPC0"))
    End Sub

    <Fact>
    Public Sub ArmAndDisarmGoToTheEntryReaderFromTheButtonAndTheArmCell()
        Dim row As Integer = DeviceControl.RowOf(Doors(), "DoorName", "Front Door")
        DeviceControl.SelectRows(Doors(), row)
        DeviceControl.Click(form, "btDoorArm")
        ' The arm command alone does not change the grid. Setting the first arming flag, for
        ' reader 1 (the door's entry reader in Seed), is what lets the cell read Armed.
        DeviceControl.SetStatus("0000000000000000", "0000", "00000000", "1000", "0000000000000000")
        Assert.True(DeviceControl.WaitFor(Function() "Armed".Equals(Doors().GetRowCellValue(row, "DoorArmStatus"))))
        Dim messages As List(Of String) = DeviceControl.WatchMessageBoxes(DialogResult.Yes)
        DeviceControl.ClickCell(Doors(), row, "DoorArmStatus")

        Assert.Equal({"Disarm?"}, messages.ToArray())
        ' Arm and disarm use the same command to the same reader and differ only in the third
        ' field, 0 then 1.
        Assert.Equal({"RDD4|1|1|0||", "RDD4|1|1|1||"}, Queued())
        Assert.Equal({"02|Door Armed|Front Door|Lobby|admin", "03|Door Disarmed|Front Door|Lobby|admin"}, UserEvents())
        Assert.Equal("ARM_DISARM_CONTROL", DeviceControl.OpenForm(Of CyteTecon.CommunicationStatus)().gCommunicationType)
        controller.Send()
        Assert.Equal(2, controller.Received("RDD4").Length)
    End Sub

    <Fact>
    Public Sub OutputOnFromTheButtonAndOffFromItsStatusCell()
        DeviceControl.SelectRows(Outputs(), 0)
        DeviceControl.Click(form, "btOutputON")
        ' The third output flag corresponds to the Siren, output 3, so its status cell shows On.
        DeviceControl.SetStatus("0000000000000000", "0000", "00100000", "0000", "0000000000000000")
        Assert.True(DeviceControl.WaitFor(Function() "On".Equals(Outputs().GetRowCellValue(0, "OutputStatus"))))
        Dim messages As List(Of String) = DeviceControl.WatchMessageBoxes(DialogResult.Yes)
        DeviceControl.ClickCell(Outputs(), 0, "OutputStatus")

        Assert.Equal({"Turn off?"}, messages.ToArray())
        Assert.Equal({"OPC0|3|1|65535|0|0", "OPC0|3|0|0|0|0"}, Queued())
        Assert.Equal({"11|Output On|Siren|Lobby|admin", "10|Output Off|Siren|Lobby|admin"}, UserEvents())
        controller.Send()
        Assert.Equal(2, controller.Received("OPC0").Length)
    End Sub

    <Fact>
    Public Sub InputClosureForTheMainAndTheBoardInputAndNormalFromTheStatusCell()
        ' Row 0 is the main input and row 1 the board input, so the button queues IPM0 and IPM1
        ' without asking; only the later cell click shows a confirm.
        DeviceControl.SelectRows(Inputs(), 0, 1)
        DeviceControl.Click(form, "btInputModeClosure")
        Dim messages As List(Of String) = DeviceControl.WatchMessageBoxes(DialogResult.Yes)
        DeviceControl.ClickCell(Inputs(), DeviceControl.RowOf(Inputs(), "InputName", "Smoke Sensor"), "InputStatus")

        Assert.Equal({"Set the input to closure mode?"}, messages.ToArray())
        ' The cell click on Smoke Sensor queues the same IPM0 again, so the controller receives it
        ' twice.
        Assert.Equal({"IPM0|0|5|0||", "IPM1|1000000100|0|||", "IPM0|0|5|0||"}, Queued())
        controller.Send()
        Assert.Equal(2, controller.Received("IPM0").Length)
        Assert.Single(controller.Received("IPM1"))
    End Sub

    <Fact>
    Public Sub FireReleaseLocksEveryDoorAndOutputAndReleasesEveryController()
        Dim messages As List(Of String) = DeviceControl.WatchMessageBoxes(DialogResult.Yes)
        ' Needs no selection and asks one question for the doors and one for the outputs.
        DeviceControl.Click(form, "btFireRelease")

        Assert.Equal({"Door: Lock?", "Output: Turn off?"}, messages.ToArray())
        ' The controller release comes first, followed by every door, lock and output turned off.
        Assert.Equal({"CTR6|||||", "OPC0|1|0|0|0|0", "OPC1|1100000200|0|0|0|0", "OPC0|3|0|0|0|0"}, Queued())
        Assert.Equal({"00|Door Locked|Front Door|Lobby|admin", "00|Door Locked|Back Lock|Lobby|admin", "10|Output Off|Siren|Lobby|admin"}, UserEvents())
        Assert.Equal("FIRE_RELEASE", DeviceControl.OpenForm(Of CyteTecon.CommunicationStatus)().gCommunicationType)
        ' Fire release leaves no door row selected.
        Assert.Equal(0, Doors().SelectedRowsCount)
        controller.Send()
        Assert.Single(controller.Received("CTR6"))
    End Sub

End Class
