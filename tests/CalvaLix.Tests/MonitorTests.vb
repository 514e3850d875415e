Imports DevExpress.XtraGrid.Views.Grid

' The event monitor as 006 starts it ("CalvaLix.exe id password"), on a database of the tests' own.
<Collection("CalvaLix")>
Public Class MonitorTests
    Implements IDisposable

    ''' <summary>
    ''' Set by each test's Open; Dispose closes it along with every other form the test left open.
    ''' </summary>
    Private form As Global.CalvaLix.CalvaLix

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts on a freshly rebuilt
    ''' database; the shared Collection keeps these tests from running in parallel on it.
    ''' </summary>
    Public Sub New()
        Monitor.NewDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then Monitor.Close(form)
    End Sub

    ''' <summary>
    ''' Looked up afresh on each call, through the form's field of that name.
    ''' </summary>
    Private Function Events() As GridView
        Return Monitor.Field(Of GridView)(form, "gvEventStatus")
    End Function

    ''' <summary>
    ''' Started with id and password on the command line, the form shows its title and runs its
    ''' three timers. It also logs exactly one Login row for that id under "Event Monitoring".
    ''' </summary>
    <Fact>
    Public Sub StartsWithIdAndPasswordWhenRight3IsGranted()
        form = Monitor.Open("admin", "admin")

        Assert.Equal("Event Monitoring", Monitor.Field(Of Label)(form, "lbViewTitle").Text)
        Assert.True(Monitor.Field(Of Timer)(form, "tmrEventStatus").Enabled)
        Assert.True(Monitor.Field(Of Timer)(form, "tmrCommAndDeviceStatus").Enabled)
        Assert.True(Monitor.Field(Of Timer)(form, "tmrViewEventMngt").Enabled)
        Assert.Equal(1, CInt(Monitor.Scalar("SELECT COUNT(*) FROM App_Connect_Log WHERE ConLog_ID = 'admin' AND ConLog_ConType = 'Login' AND ConLog_Operation = 'Event Monitoring'")))
    End Sub

    <Fact>
    Public Sub StartsThroughTheLoginDialogWithoutArguments()
        ' The timer is started before Open because Show, through Load, waits on the login dialog.
        ' The timer ticks inside the dialog's loop, fills the fields and clicks OK, stopping first
        ' so it answers only once.
        Dim asked As Boolean = False
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim login As CyteTecon.Login = Monitor.OpenForm(Of CyteTecon.Login)()
                               ' A hidden Login form may be open as well, so only a visible one is
                               ' answered.
                               If login Is Nothing OrElse Not login.Visible Then Return
                               t.Stop()
                               asked = True
                               login.Controls("teUserID").Text = "admin"
                               login.Controls("tePassword").Text = "admin"
                               CType(login.Controls("btOK"), Button).PerformClick()
                           End Sub
        t.Start()
        form = Monitor.Open()

        Assert.True(asked)
        ' NewDatabase blanked gLoginID, so "admin" here comes from this dialog.
        Assert.Equal("admin", CyteTecon.Common.gLoginID)
        Assert.True(Monitor.Field(Of Timer)(form, "tmrEventStatus").Enabled)
    End Sub

    <Fact>
    Public Sub ControllerEventsAppearNewestFirstWithTheirColoursAndCaptions()
        form = Monitor.Open("admin", "admin")
        ' Kim's event has status "0" and ID type "1"; Lee's event, added later, has status "8".
        Monitor.AddEvent("0", "0", "P1", "Kim", strIDType:="1")
        Monitor.AddEvent("0", "8", "P2", "Lee")

        Assert.True(Monitor.WaitFor(Function() Events().DataRowCount = 2))
        ' Row 0 is LogIDX 2, Lee's later event, so the grid lists the newest event first.
        Assert.Equal(2, Events().GetRowCellValue(0, "LogIDX"))
        Assert.Equal("Lee", Events().GetRowCellValue(0, "LogPersonLastName"))
        Assert.Equal("Name", Events().Columns("LogPersonLastName").Caption)

        ' The handler is called directly with row handle 0, Lee's status "8" row, which gets
        ' OrangeRed; Kim's status "0" row is left with no back colour.
        Dim denied As New RowStyleEventArgs(0)
        Monitor.Raise(form, "gvEventStatus_RowStyle", Events(), denied)
        Assert.Equal(Color.OrangeRed, denied.Appearance.BackColor)
        Dim granted As New RowStyleEventArgs(1)
        Monitor.Raise(form, "gvEventStatus_RowStyle", Events(), granted)
        Assert.True(granted.Appearance.BackColor.IsEmpty)
        ' The stored ID type "1" is shown as its caption, not as the code.
        Assert.Equal("Card + PIN", Events().GetRowCellValue(1, "LogIDType"))
    End Sub

    ' An event stored without its date is listed with the date blank, and the monitor goes on to the next one.
    <Fact>
    Public Sub AnEventWithoutADateIsListedAndMonitoringGoesOn()
        form = Monitor.Open("admin", "admin")
        Monitor.AddEvent("0", "0", "P1", "Kim")
        ' Only Kim's row exists yet, so only its date is nulled; it becomes row 1 once Lee's event
        ' arrives.
        Monitor.Execute("UPDATE Log_Device_Normal_View SET LogDate = NULL")
        Monitor.AddEvent("0", "0", "P2", "Lee")

        Assert.True(Monitor.WaitFor(Function() Events().DataRowCount = 2))
        ' A blank date here means an empty string, not Nothing.
        Assert.Equal("", Events().GetRowCellValue(1, "LogDate"))
        Monitor.AddEvent("0", "0", "P3", "Park")
        ' A third event still arriving, with the event timer still enabled, shows that the null
        ' date did not stop monitoring.
        Assert.True(Monitor.WaitFor(Function() Events().DataRowCount = 3))
        Assert.True(Monitor.Field(Of Timer)(form, "tmrEventStatus").Enabled)
    End Sub

    <Fact>
    Public Sub PersonPanelShowsTheLastPeopleWithTheirPhotoOrThePlaceholder()
        ' Only P1 gets a 10 by 20 photo, stored before the form opens; P2 has no photo.
        Monitor.Execute("INSERT INTO Data_Person (PersonID, PersonLastName, PersonPhoto) VALUES ('P1', 'Kim', ?)", Monitor.Png(10, 20))
        form = Monitor.Open("admin", "admin")
        Monitor.AddEvent("0", "0", "P1", "Kim")
        Monitor.AddEvent("0", "0", "P2", "Lee")

        ' Waiting until Kim reaches slot 2 means both events were handled, with the newest person,
        ' Lee, in slot 1.
        Assert.True(Monitor.WaitFor(Function() Monitor.Field(Of Label)(form, "lbPerson2Name").Text = "Kim"))
        Assert.Equal("Lee", Monitor.Field(Of Label)(form, "lbPerson1Name").Text)
        ' The caption joins the event's fixed door and reader names with " - ".
        Assert.Equal("Front Door - Reader 1", Monitor.Field(Of Label)(form, "lbPerson1DoorReaderName").Text)
        Assert.Equal(New Size(10, 20), Monitor.Field(Of PictureBox)(form, "picEdit2").Image.Size)
        ' Kim's photo keeps its own size, while Lee, who has no photo, gets the 96 by 120
        ' placeholder.
        Assert.Equal(New Size(96, 120), Monitor.Field(Of PictureBox)(form, "picEdit1").Image.Size)
    End Sub

    <Fact>
    Public Sub ReadersAndInputsMarkedToNotifyOpenTheAlarmWindowAndAFireEventTheFireWarning()
        ' Reader 1 and input 2 of device 1 are both marked with notification '1'; AddEvent's
        ' events come from device 1 and reader 1 by default.
        Monitor.Execute("INSERT INTO System_Device_Reader (SystemWorkID, DeviceID, ReaderID, ReaderNotification) VALUES ('1', '1', '1', '1')")
        Monitor.Execute("INSERT INTO System_Device_Input (SystemWorkID, DeviceID, InputID, InputStatusType, InputType, InputNotification) VALUES ('1', '1', '2', '0', '0', '1')")
        form = Monitor.Open("admin", "admin")
        Monitor.AddEvent("0", "0", "P1", "Kim")
        Monitor.AddEvent("0", "3", "P2", "Lee")

        ' After Lee's status "3" event, the window opens as type "Notify", showing Lee and one
        ' reader event.
        Assert.True(Monitor.WaitFor(Function() Monitor.OpenForm(Of Global.CalvaLix.NotificationScr)() IsNot Nothing))
        Dim alarm As Global.CalvaLix.NotificationScr = Monitor.OpenForm(Of Global.CalvaLix.NotificationScr)()
        Assert.Equal("Notify", alarm.mNotificationType)
        Assert.Equal("Lee", Monitor.Field(Of TextBox)(alarm, "teName").Text)
        Assert.Equal(1, Monitor.Field(Of GridView)(alarm, "gvReaderEventStatus").DataRowCount)

        ' An input event on input 2 reaches the same window, which turns to "Alarm" and selects
        ' its second tab.
        Monitor.AddEvent("1", "1", strInputMode:="0", strInputID:="2")
        Assert.True(Monitor.WaitFor(Function() Monitor.Field(Of GridView)(alarm, "gvInputEventStatus").DataRowCount = 1))
        Assert.Equal("Alarm", alarm.mNotificationType)
        Assert.Equal(1, Monitor.Field(Of DevExpress.XtraLayout.TabbedControlGroup)(alarm, "tcgEventStatus").SelectedTabPageIndex)

        Assert.Null(Monitor.OpenForm(Of CyteTecon.FireWarning)())
        ' No fire warning is open before this type "3" event, and one opens after it.
        Monitor.AddEvent("3", "0")
        Assert.True(Monitor.WaitFor(Function() Monitor.OpenForm(Of CyteTecon.FireWarning)() IsNot Nothing))
    End Sub

    <Fact>
    Public Sub DoorStatusFollowsTheControllersStatus()
        ' Two enabled doors on device 1 and one status row for its controller; the grid's door
        ' states are derived from these status strings.
        Monitor.Execute("INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader, DoorExit, DoorContact, DoorRelay, DoorEnable)" &
                        " VALUES ('1', '1', '1', 'Front Door', 'Lobby', '1F', '1', '2', '1', '1', '1', '1'), ('1', '1', '2', 'Side Door', 'Lobby', '1F', '3', '4', '2', '2', '2', '1')")
        Monitor.Execute("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, DeviceName, ConnectionStatus, Log4Status, LogOutputStatus, LogArmStatus, LogExpREOutputStatus1, LogExpREOutputStatus2)" &
                        " VALUES ('1', '1', 'Controller 1', '1', '1200000000000000', '10000000', '1000', '0000000000000000', '0000000000000000')")
        form = Monitor.Open("admin", "admin")
        Dim doors As GridView = Monitor.Field(Of GridView)(form, "gvDoorStatus")

        ' Waits, pumping messages, for both rows and a worked-out contact status, since these are
        ' not there as soon as Open returns.
        Assert.True(Monitor.WaitFor(Function() doors.DataRowCount = 2 AndAlso "Open".Equals(doors.GetRowCellValue(0, "DoorContactStatus"))))
        Assert.Equal("Front Door", doors.GetRowCellValue(0, "DoorName"))
        Assert.Equal("Unlocked", doors.GetRowCellValue(0, "DoorRelayStatus"))
        Assert.Equal("Armed", doors.GetRowCellValue(0, "DoorArmStatus"))
        Dim armedAndOpen As New RowStyleEventArgs(0)
        ' Row 0, which is open and armed, gets a red row style.
        Monitor.Raise(form, "gvDoorStatus_RowStyle", doors, armedAndOpen)
        Assert.Equal(Color.Red, armedAndOpen.Appearance.BackColor)
        ' The other door, its contact cut, shows its own colour in the same column.
        Assert.Equal("Cut", doors.GetRowCellValue(1, "DoorContactStatus"))
        ' The cell style handler is called for the same column on both rows: the cut contact turns
        ' red and the open one does not.
        Dim openCell As New RowCellStyleEventArgs(0, doors.Columns("DoorContactStatus"))
        Dim cutCell As New RowCellStyleEventArgs(1, doors.Columns("DoorContactStatus"))
        Monitor.Raise(form, "gvDoorStatus_RowCellStyle", doors, openCell)
        Monitor.Raise(form, "gvDoorStatus_RowCellStyle", doors, cutCell)
        Assert.Equal(Color.Red, cutCell.Appearance.BackColor)
        Assert.NotEqual(Color.Red, openCell.Appearance.BackColor)

        ' Changing only the stored status strings later turns row 0 to Closed and Locked, so the
        ' grid keeps reading the status after it starts.
        Monitor.Execute("UPDATE Comm_Device_Status SET Log4Status = '0000000000000000', LogOutputStatus = '00000000', LogArmStatus = '0000'")
        Assert.True(Monitor.WaitFor(Function() "Closed".Equals(doors.GetRowCellValue(0, "DoorContactStatus"))))
        Assert.Equal("Locked", doors.GetRowCellValue(0, "DoorRelayStatus"))
    End Sub

    <Fact>
    Public Sub PauseHoldsNewEventsBackAndExitSavesTheGridLayouts()
        form = Monitor.Open("admin", "admin")
        Dim pause As CheckBox = Monitor.Field(Of CheckBox)(form, "cbPauseMonitoring")
        ' Pausing changes the checkbox text. An event added meanwhile stays out of the grid
        ' through two seconds of pumping, and it appears once the monitor is unpaused.
        pause.Checked = True
        Assert.Equal("Event Monitoring Paused", pause.Text)
        Monitor.AddEvent("0", "0", "P1", "Kim")
        Monitor.WaitFor(Function() False, 2)
        Assert.Equal(0, Events().DataRowCount)
        pause.Checked = False
        Assert.True(Monitor.WaitFor(Function() Events().DataRowCount = 1))

        ' The detail links are called directly and toggle the visibility of the first photo.
        Monitor.Raise(form, "lkShowDetailOff_Click", form, EventArgs.Empty)
        Assert.False(Monitor.Field(Of PictureBox)(form, "picEdit1").Visible)
        Monitor.Raise(form, "lkShowDetailOn_Click", form, EventArgs.Empty)
        Assert.True(Monitor.Field(Of PictureBox)(form, "picEdit1").Visible)

        ' From here on, every message box is answered Yes and its text collected, including the
        ' logout and exit confirmations.
        Dim messages As List(Of String) = Monitor.WatchMessageBoxes(DialogResult.Yes)
        ' Log Out, and the same user logs in again through the dialog: Logout and Login are logged.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The start's AutoLogin leaves a hidden Login form open; the dialog is the visible one.
                               Dim login As CyteTecon.Login = Application.OpenForms.OfType(Of CyteTecon.Login)().FirstOrDefault(Function(f) f.Visible)
                               If login Is Nothing Then Return
                               t.Stop()
                               login.Controls("teUserID").Text = "admin"
                               login.Controls("tePassword").Text = "admin"
                               CType(login.Controls("btOK"), Button).PerformClick()
                           End Sub
        t.Start()
        ' Raise returns only after the confirmation and the login dialog close, both answered by
        ' timers inside their modal loops. The two Login rows are the one from the start and the
        ' one from this login.
        Monitor.Raise(form, "lkLogout_Click", form, EventArgs.Empty)
        Assert.Equal(2, CInt(Monitor.Scalar("SELECT COUNT(*) FROM App_Connect_Log WHERE ConLog_ConType = 'Login'")))
        ' Exit's confirmation is answered Yes as well. The form is disposed and the event grid's
        ' layout is saved, and a second Logout row shows that Exit logged one too.
        Monitor.Raise(form, "lkExit_Click", form, EventArgs.Empty)
        Assert.Equal({"Do you want to log out?", "Do you want to close the event monitor?"}, messages.ToArray())
        Assert.True(form.IsDisposed)
        Assert.True(IO.File.Exists(Monitor.OutputFolder() & "/GridLayout/CalvaLix_grdEventStatus.xml"))
        Assert.Equal(2, CInt(Monitor.Scalar("SELECT COUNT(*) FROM App_Connect_Log WHERE ConLog_ConType = 'Logout'")))
    End Sub

    <Fact>
    Public Sub CleanupTimerDeletesViewRowsOlderThanTenMinutesOrAYearAhead()
        ' Events from 11 minutes ago, now, and two years ahead; calling the cleanup tick directly
        ' avoids waiting on its interval.
        form = Monitor.Open("admin", "admin")
        Monitor.AddEvent("0", "0", stamp:=DateTime.Now.AddMinutes(-11))
        Monitor.AddEvent("0", "0", stamp:=DateTime.Now)
        Monitor.AddEvent("0", "0", stamp:=DateTime.Now.AddYears(2))

        Monitor.Raise(form, "tmrViewEventMngt_Tick", Monitor.Field(Of Timer)(form, "tmrViewEventMngt"), EventArgs.Empty)

        ' Only the row stamped now, LogIDX 2, is left.
        Assert.Equal(1, CInt(Monitor.Scalar("SELECT COUNT(*) FROM Log_Device_Normal_View")))
        Assert.Equal(2, CInt(Monitor.Scalar("SELECT LogIDX FROM Log_Device_Normal_View")))
    End Sub

End Class
