Imports System.Reflection

' The time schedule, holiday, access group, batch and import jobs, through the form as ZenneVio.exe creates it, on a
' database made from Database/Schema.sql with one controller (VC4, firmware that takes access groups: the "New" tabs),
' two doors (Front: readers 1 and 2, Back: reader 3) and the access group 000.
<Collection("ZenneVio")>
Public Class ScheduleAndBatchTests
    Implements IDisposable

    ''' <summary>
    ''' Collects the text of every message box the form shows, in the order shown; the tests compare
    ''' the whole list, so each assertion counts every box the steps before it raised. Answers holds
    ''' replies that tests queue before a click whose question needs one.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Set only when a test starts the program, through StartOnTab or CardHolders.Start, and closed
    ''' in Dispose.
    ''' </summary>
    Private form As Global.ZenneVio.ZenneVio

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a fresh database
    ''' holding only these rows and the ones it seeds itself. Reader 3, Back's entry reader, has no
    ''' System_Device_Reader row, and Back has no exit reader.
    ''' </summary>
    Public Sub New()
        CardHolders.NewDatabase(
            "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType, FirmwareVersion) VALUES (N'1', N'1', N'Controller 1', N'10.197.13.2', N'5000', N'VC4', N'02100')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader, DoorEnable) VALUES (N'1', N'1', N'1', N'Front', N'Hall', N'1F', N'1', N'2', N'1')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader, DoorEnable) VALUES (N'1', N'1', N'2', N'Back', N'Yard', N'1F', N'3', N'', N'1')",
            "INSERT INTO System_Device_Reader (SystemWorkID, DeviceID, ReaderID, ReaderName) VALUES (N'1', N'1', N'1', N'Reader 1')",
            "INSERT INTO System_Device_Reader (SystemWorkID, DeviceID, ReaderID, ReaderName) VALUES (N'1', N'1', N'2', N'Reader 2')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'000', N'All Doors')")
    End Sub

    ''' <summary>
    ''' Runs after every test, also after a failed one. The message helper goes first, then the form
    ''' is closed, so the next test's database and window start clean.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        messages.Dispose()
        CardHolders.Close(form)
    End Sub

    ' Rows a test needs besides the common ones, before the program starts.
    Private Shared Sub Seed(ParamArray ByVal statements() As String)
        ' Opens its own connection for the statements and closes it again. It must run before the
        ' program starts, so the form reads these rows when it loads.
        DatabaseHelper.ConnectDatabase()
        For Each statement As String In statements
            DatabaseHelper.cmdExcuteNonQuery(statement)
        Next
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ' Card holders with their first card (access group 000): "ID|name|company|department|card".
    Private Shared Sub SeedHolders(ParamArray ByVal holders() As String)
        For Each holder As String In holders
            ' Fields are split on '|' and put into the SQL as they stand, so no value may hold a
            ' '|' of its own.
            Dim f As String() = holder.Split("|"c)
            ' Each holder gets card index 1, marked as in use, with access group 000 in the first
            ' group slot.
            Seed("INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName) VALUES (N'" & f(0) & "', N'" & f(1) & "', N'" & f(2) & "', N'" & f(3) & "')",
                 "INSERT INTO Data_Person_Cardholder (PersonID, IDIndex, IDRF, IDRFUSE, IDAccessRightID1) VALUES (N'" & f(0) & "', N'1', N'" & f(4) & "', N'1', N'000')")
        Next
    End Sub

    ''' <summary>
    ''' The tab is chosen through a function of the form because the form exists only once Start
    ''' returns. DoEvents lets the tab's selection handlers fill its controls before the test
    ''' touches them.
    ''' </summary>
    Private Sub StartOnTab(ByVal tab As Func(Of Global.ZenneVio.ZenneVio, DevExpress.XtraLayout.LayoutControlGroup))
        form = CardHolders.Start("admin", "admin")
        form.tcgCardholderManagement.SelectedTabPage = tab(form)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Display texts of the columns firstColumn to lastColumn, both included, joined by spaces. For
    ''' example, (1, 1, 4) takes 4 - 1 + 1 = 4 columns of row 1: the day's name, the first start,
    ''' the first end and the second start.
    ''' </summary>
    Private Function ScheduleRow(ByVal rowHandle As Integer, ByVal firstColumn As Integer, ByVal lastColumn As Integer) As String
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = form.gvBandedTimeIntervalList
        Return String.Join(" ", Enumerable.Range(firstColumn, lastColumn - firstColumn + 1).Select(Function(c) view.GetRowCellDisplayText(rowHandle, view.Columns(c))))
    End Function

    <Fact>
    Public Sub RegistersATimeScheduleAndQueuesItWithItsHolidaysForEveryController()
        ' With this holiday list in the database, the holiday combo can show "Public".
        Seed("INSERT INTO System_Holiday_Master (HolidayID, HolidayName) VALUES (N'001', N'Public')")
        StartOnTab(Function(f) f.tabTimescheduleMngt)
        Click(form.btTimescheduleNew)
        form.tbTimescheduleName.Text = "Office"
        form.cmbHoliday1List.Text = "Public"

        ' Monday (row 2): 09:00 to 18:00; a time such as 25:61 is refused in its cell.
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = form.gvBandedTimeIntervalList
        ' An empty error text means the cell took the value. "0900", typed without a colon, is
        ' shown as 09:00. Row handle 1 is Monday; columns 2 and 3 hold the first interval's start
        ' and end, and column 4 the second start.
        Assert.Equal("", EditCell(form.grdTimeIntervalList, 1, view.Columns(2), "0900"))
        Assert.Equal("", EditCell(form.grdTimeIntervalList, 1, view.Columns(3), "18:00"))
        Assert.Equal("Enter a time from 0000 to 2359.", EditCell(form.grdTimeIntervalList, 1, view.Columns(4), "2561"))
        ' The refused 25:61 leaves the second start empty.
        Assert.Equal("Monday 09:00 18:00 __:__", ScheduleRow(1, 1, 4))

        ' The handler for the communication window is set before the click that opens that window,
        ' and it closes the window.
        WhenOpen(Of CommunicationStatus)(Sub(f) f.Close())
        Click(form.btTimescheduleRegister)

        ' No answer is queued for the send question here, and packets are written below. The next
        ' test answers No, and it writes none.
        Assert.Equal({"The time schedule is saved.", "Do you want to send it to the controllers?"}, messages.ToArray())
        ' The first schedule saved gets ID 001, and its first holiday slot holds the chosen list's
        ' ID 001.
        Assert.Equal({"001|Office|001"}, Rows("SELECT TimescheduleID, TimescheduleName, HolidayID_1 FROM System_Timeschedule_Master"))
        ' Week IDs are the grid row plus one: Sunday is 1 and Monday is 2. A time that was left
        ' empty is stored as 9999.
        Assert.Equal({"1|9999|9999", "2|0900|1800", "3|9999|9999"}, Rows("SELECT TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E FROM System_Timeschedule_Detail WHERE TimescheduleWeekID IN ('1', '2', '3') ORDER BY TimescheduleWeekID"))
        ' Every one of the 10 rows (seven days and three holiday kinds) has no second interval, so
        ' all of them store 9999.
        Assert.Equal(10, Rows("SELECT TimescheduleWeekID FROM System_Timeschedule_Detail WHERE TimescheduleTime2S = '9999'").Length)
        ' The schedule is queued as TSD0 with its ID, followed by an FLW0 that names TSD0. Its
        ' holiday list follows the same pattern, with HOL0 and another FLW0.
        Assert.Equal({"TSD0|001", "FLW0|TSD0", "HOL0|001", "FLW0|HOL0"}, Rows("SELECT PacketCommand, PacketData1 FROM Comm_Send_Packet ORDER BY PacketIDX"))
    End Sub

    <Fact>
    Public Sub StartsANewScheduleFromTheDefaultRowsAndPastesACopiedDay()
        StartOnTab(Function(f) f.tabTimescheduleMngt)
        Click(form.btTimescheduleNew)
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = form.gvBandedTimeIntervalList
        ' A new schedule has 10 rows: Sunday to Saturday in rows 0 to 6, then three holiday rows,
        ' the last being row 9.
        Assert.Equal(10, view.DataRowCount)
        Assert.Equal({"Sunday __:__ __:__", "Saturday __:__ __:__", "Holiday #3 __:__ __:__"}, {ScheduleRow(0, 1, 3), ScheduleRow(6, 1, 3), ScheduleRow(9, 1, 3)})

        EditCell(form.grdTimeIntervalList, 1, view.Columns(2), "0830")
        EditCell(form.grdTimeIntervalList, 1, view.Columns(3), "1230")
        ' Column 22 on Monday's row and column 23 on Friday's row are button cells: Monday's times
        ' are copied, then pasted into Friday (row 5).
        ClickCell(form.grdTimeIntervalList, 1, view.Columns(22))
        ClickCell(form.grdTimeIntervalList, 5, view.Columns(23))

        Assert.Equal("Friday 08:30 12:30 __:__", ScheduleRow(5, 1, 4))
        form.tbTimescheduleName.Text = "Mornings"
        ' No answers the question about sending to the controllers, so nothing is queued (see the
        ' last assertion).
        messages.Answers.Enqueue(DialogResult.No)
        Click(form.btTimescheduleRegister)
        ' Only Monday (week 2) and Friday (week 6) hold times. All other rows still store 9999.
        Assert.Equal({"2|0830|1230", "6|0830|1230"}, Rows("SELECT TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E FROM System_Timeschedule_Detail WHERE TimescheduleTime1S <> '9999' ORDER BY TimescheduleWeekID"))
        Assert.Empty(Rows("SELECT PacketCommand FROM Comm_Send_Packet"))
    End Sub

    <Fact>
    Public Sub UnregistersOnlyAScheduleThatNothingUses()
        ' Schedule 001 is used by group 001 on the Front door's reader 1. Schedule 002 is used by
        ' nothing and has one row of times.
        Seed("INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'001', N'Office')",
             "INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'002', N'Night')",
             "INSERT INTO System_Timeschedule_Detail (TimescheduleID, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E) VALUES (N'002', N'1', N'2200', N'2359')",
             "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'001', N'Staff')",
             "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID) VALUES (N'001', N'1', N'1', N'1', N'1', N'001')")
        form = CardHolders.Start("admin", "admin")

        For Each name As String In {"Office", "Night"}
            ' Search type 5 searches time schedules by name. A double click on the result loads
            ' that schedule into the schedule tab.
            form.cbSearchType.SelectedIndex = 5
            form.tbSearch.Text = name
            Click(form.btSearch)
            CardHolders.DoubleClick(form.grSearchList)
            Assert.Equal(name, form.tbTimescheduleName.Text)
            ' For Office, Unregister lists the access rights that use it and deletes nothing. For
            ' Night, it deletes the master row and the detail rows.
            Click(form.btTimescheduleUnregister)
        Next

        ' Each user is listed as group, door and schedule joined by " - ", with vbCr after each
        ' line. The second question, for Night, is followed by the confirmation.
        Assert.Equal({"Do you want to delete the time schedule?", "Access rights use this time schedule:" & vbCr & vbCr & "Staff - Front - Office" & vbCr,
                      "Do you want to delete the time schedule?", "The time schedule is deleted."}, messages.ToArray())
        Assert.Equal({"001|Office"}, Rows("SELECT TimescheduleID, TimescheduleName FROM System_Timeschedule_Master"))
        ' Office had no detail rows, so this shows that Night's rows went with it.
        Assert.Empty(Rows("SELECT TimescheduleID FROM System_Timeschedule_Detail"))
    End Sub

    <Fact>
    Public Sub KeepsHolidayListsThatTheScheduleCombosShow()
        StartOnTab(Function(f) f.tabTimescheduleMngt)
        Click(form.btTimescheduleNew)
        ' Filled inside the dialog's handler, so the dialog's contents can be checked after it
        ' closes.
        Dim shown As String = ""

        ' A new list with two dates, then the same list changed: 12/25 removed, 05/01 added.
        WhenOpen(Of Global.ZenneVio.HolidayManagement)(
            Sub(f)
                ' New starts an empty list. Each date is taken from the month and day combos only
                ' when Add is clicked.
                Click(f.btInfoNew)
                f.teHolidayName.Text = "Public"
                For Each day As String In {"12/25", "01/01"}
                    f.cbeHolidayMonth.Text = day.Substring(0, 2)
                    f.cbeHolidayDay.Text = day.Substring(3)
                    Click(f.btAdd)
                Next
                Click(f.btInfoSave)
                ' Choosing the saved list loads it again, so the second save changes list 001
                ' instead of making a second list.
                f.cbHoliday.SelectedIndex = 0
                f.lbcHolidays.SelectedItem = "12/25"
                Click(f.btRemove)
                f.cbeHolidayMonth.Text = "05"
                f.cbeHolidayDay.Text = "01"
                Click(f.btAdd)
                Click(f.btInfoSave)
                ' Closes the dialog so that Click(form.btHoliday1) can return.
                Click(f.lkExit)
            End Sub)
        ' The button is focused first, as a real click would do, because the dialog opens the list
        ' that belongs to the focused button.
        form.btHoliday1.Focus()
        Click(form.btHoliday1)
        Assert.Equal({"001|Public"}, Rows("SELECT HolidayID, HolidayName FROM System_Holiday_Master"))
        ' Dates are stored as MMDD, one row per date: 12/25 is gone and 05/01 was added.
        Assert.Equal({"001|0101", "001|0501"}, Rows("SELECT HolidayID, HolidayDate FROM System_Holiday_Detail ORDER BY HolidayDate"))

        ' The combo's items are read again when it gets focus, and DoEvents lets that run. The
        ' first item is the empty choice, followed by the names of the lists.
        form.cmbHoliday2List.Focus()
        Application.DoEvents()
        ' The control is cast to ComboBox here so its Items can be read as strings.
        Assert.Equal({"", "Public"}, CType(form.cmbHoliday2List, ComboBox).Items.Cast(Of String)().ToArray())

        ' The list chosen beside the focused button is open in the dialog; Delete asks, then deletes it.
        form.cmbHoliday2List.Text = "Public"
        WhenOpen(Of Global.ZenneVio.HolidayManagement)(
            Sub(f)
                ' Read before Delete, while the dialog still shows the list that was open.
                shown = f.teHolidayName.Text & " " & String.Join(",", f.lbcHolidays.Items.Cast(Of String)())
                Click(f.btInfoDelete)
                Click(f.lkExit)
            End Sub)
        form.btHoliday2.Focus()
        Click(form.btHoliday2)

        Assert.Equal("Public 01/01,05/01", shown)
        ' Both saves report, and the delete question appears twice. No answer is queued, and both
        ' tables end up empty.
        Assert.Equal({"The holiday list is saved.", "The holiday list is saved.", "Do you want to delete the holiday list?", "Do you want to delete the holiday list?"}, messages.ToArray())
        Assert.Empty(Rows("SELECT HolidayID FROM System_Holiday_Master"))
        Assert.Empty(Rows("SELECT HolidayID FROM System_Holiday_Detail"))
    End Sub

    ' In the holiday dialog a date added twice is listed and saved once, a name already taken keeps what was entered,
    ' and New, a name and Delete leave the list saved before.
    <Fact>
    Public Sub KeepsTheEnteredAndTheSavedHolidayListsWhereNothingIsSavedOrDeleted()
        ' Holiday list 001, "Public", already exists with the date 0101.
        Seed("INSERT INTO System_Holiday_Master (HolidayID, HolidayName) VALUES (N'001', N'Public')",
             "INSERT INTO System_Holiday_Detail (HolidayID, HolidayDate) VALUES (N'001', N'0101')")
        StartOnTab(Function(f) f.tabTimescheduleMngt)
        Dim entered As String = ""
        WhenOpen(Of Global.ZenneVio.HolidayManagement)(
            Sub(f)
                Click(f.btInfoNew)
                f.teHolidayName.Text = "Public"
                f.cbeHolidayMonth.Text = "05"
                f.cbeHolidayDay.Text = "01"
                ' The second Add of the same date leaves a single 05/01 in the list.
                Click(f.btAdd)
                Click(f.btAdd)
                ' "Public" is taken, so this save stores nothing, and the name and the dates stay
                ' in the dialog.
                Click(f.btInfoSave)
                entered = f.teHolidayName.Text & " " & String.Join(",", f.lbcHolidays.Items.Cast(Of String)())
                ' Under a new name the same dates are saved as list 002.
                f.teHolidayName.Text = "Spring"
                Click(f.btInfoSave)
                ' New, a typed name and Delete: the list named "Other" was never saved, and lists
                ' 001 and 002 remain.
                Click(f.btInfoNew)
                f.teHolidayName.Text = "Other"
                Click(f.btInfoDelete)
                Click(f.lkExit)
            End Sub)
        ' Opens the dialog; the handler above runs while it is shown.
        Click(form.btHoliday1)

        Assert.Equal("Public 05/01", entered)
        ' The inner join gives one row per date, so each list shows with its single date.
        Assert.Equal({"001|Public|0101", "002|Spring|0501"}, Rows("SELECT m.HolidayID, m.HolidayName, d.HolidayDate FROM System_Holiday_Master m INNER JOIN System_Holiday_Detail d ON d.HolidayID = m.HolidayID ORDER BY m.HolidayID"))
    End Sub

    <Fact>
    Public Sub SavesAnAccessGroupWithItsDoorsQueuesItAndDeletesIt()
        ' Schedule 001, "Office", is the one chosen from the schedule list below.
        Seed("INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'001', N'Office')")
        StartOnTab(Function(f) f.tabAccessRightMngtNew)
        Click(form.btAccessRightNewNew)
        form.tbAccessRightNameNew.Text = "Staff"

        ' The doors listed first (Back, then Front) join with the schedule Office, by the button and by a double click;
        ' Front is taken off again.
        ClickRow(form.grdAccessRightTimezoneListNew, 1)
        ' Row 0 of the door list is Back. Once a door is added it leaves that list, so after Back
        ' is added, row 0 is Front.
        ClickRow(form.grdAccessRightDoorListNew, 0)
        Click(form.btAccessRightAddNew)
        ClickRow(form.grdAccessRightDoorListNew, 0)
        CardHolders.DoubleClick(form.grdAccessRightDoorListNew)
        ' Both doors are now in the group, so no door is left to choose.
        Assert.Equal(0, form.gvDoorListNew.DataRowCount)
        ' Entries keep the order in which they were added: Back first, then Front.
        Assert.Equal("Front", form.gvAccessRightListNew.GetRowCellDisplayText(1, form.gvAccessRightListNew.Columns(0)))
        ClickRow(form.grdAccessRightListNew, 1)
        ' The removed door goes back to the list of doors that can be chosen.
        Click(form.btAccessRightRemoveNew)
        Assert.Equal({"Back", "Front"}, {form.gvAccessRightListNew.GetRowCellDisplayText(0, form.gvAccessRightListNew.Columns(0)), form.gvDoorListNew.GetRowCellDisplayText(0, form.gvDoorListNew.Columns(0))})
        Assert.Equal(1, form.gvAccessRightListNew.DataRowCount)

        WhenOpen(Of CommunicationStatus)(Sub(f) f.Close())
        Click(form.btAccessRightSaveNew)
        ' The new group gets 001, the first ID after the seeded 000.
        Assert.Equal({"001|Staff"}, Rows("SELECT AccessRightID, AccessRightName FROM Data_AccessRight_Master WHERE AccessRightID <> '000'"))
        ' Back is door 2, and its entry reader 3 is stored with schedule 001. Back has no exit
        ' reader, so this is the only row.
        Assert.Equal({"1|2|3|001"}, Rows("SELECT DeviceID, DoorID, ReaderID, TimescheduleID FROM Data_AccessRight_Detail"))
        ' Two IAG0 packets for group 001 (with 1 and 2 in the second field) are followed by one
        ' FLW0 naming IAG0.
        Assert.Equal({"IAG0|001|1", "IAG0|001|2", "FLW0|IAG0|"}, Rows("SELECT PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet ORDER BY PacketIDX"))

        WhenOpen(Of CommunicationStatus)(Sub(f) f.Close())
        ' Deleting also opens the communication window, which the handler closes.
        Click(form.btAccessRightDeleteNew)
        ' The two save messages come first, so the delete question is the third message.
        Assert.Equal("Do you want to delete the access right?", messages(2))
        ' Only the seeded group 000 remains, and the deleted group's door rows are gone with it.
        Assert.Equal({"000"}, Rows("SELECT AccessRightID FROM Data_AccessRight_Master"))
        Assert.Empty(Rows("SELECT AccessRightID FROM Data_AccessRight_Detail"))
    End Sub

    ' With a controller whose firmware takes no access groups the plain tab shows: a group saved there is stored only.
    <Fact>
    Public Sub SavesAnAccessGroupOnThePlainTab()
        ' With firmware 02000 the plain tab is used. The same schedule and doors are chosen as on
        ' the new tab.
        Seed("INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'001', N'Office')", "UPDATE System_Device SET FirmwareVersion = N'02000'")
        StartOnTab(Function(f) f.tabAccessRightMngt)
        Click(form.btAccessRightNew)
        form.tbAccessRightName.Text = "Staff"
        ClickRow(form.grdAccessRightTimezoneList, 1)
        ClickRow(form.grdAccessRightDoorList, 0)
        Click(form.btAccessRightAdd)
        Click(form.btAccessRightSave)

        ' There is no question about sending here: the save message is the only box.
        Assert.Equal({"The access right is saved."}, messages.ToArray())
        Assert.Equal({"001|Staff"}, Rows("SELECT AccessRightID, AccessRightName FROM Data_AccessRight_Master WHERE AccessRightID <> '000'"))
        Assert.Equal({"1|2|3|001"}, Rows("SELECT DeviceID, DoorID, ReaderID, TimescheduleID FROM Data_AccessRight_Detail"))
        Assert.Empty(Rows("SELECT PacketCommand FROM Comm_Send_Packet"))
    End Sub

    <Fact>
    Public Sub KeepsTheDoorsOfGroup000()
        ' Group 000 gets the Front door's reader 1 with schedule 0.
        Seed("INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID) VALUES (N'000', N'1', N'1', N'1', N'1', N'0')")
        form = CardHolders.Start("admin", "admin")
        ' Search type 4 searches access groups. "All" finds "All Doors", and the double click
        ' opens it on the new tab.
        form.cbSearchType.SelectedIndex = 4
        form.tbSearch.Text = "All"
        Click(form.btSearch)
        CardHolders.DoubleClick(form.grSearchList)
        Assert.Equal("All Doors", form.tbAccessRightNameNew.Text)

        ' Neither Remove nor a double click on the entry takes this door off group 000.
        ClickRow(form.grdAccessRightListNew, 0)
        Click(form.btAccessRightRemoveNew)
        CardHolders.DoubleClick(form.grdAccessRightListNew)
        Assert.Equal(1, form.gvAccessRightListNew.DataRowCount)
    End Sub

    ' Two doors named Front in the same hall and floor, each with its own schedule: removing the first entry keeps the
    ' other one.
    <Fact>
    Public Sub RemovesTheChosenEntryOfTwoDoorsOfOneName()
        ' A third door, also named Front in Hall on 1F, with its own entry reader 4.
        Seed("INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'001', N'Office')",
             "INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'002', N'Night')",
             "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader, DoorEnable) VALUES (N'1', N'1', N'3', N'Front', N'Hall', N'1F', N'4', N'', N'1')")
        StartOnTab(Function(f) f.tabAccessRightMngtNew)
        Click(form.btAccessRightNewNew)
        For Each schedule As String In {"Office", "Night"}
            ' RowOf looks rows up by text. After the first Add, the first door named Front leaves
            ' the door list, so on the second pass "Front" finds door 3.
            ClickRow(form.grdAccessRightTimezoneListNew, RowOf(form.gvTimeListNew, schedule))
            ClickRow(form.grdAccessRightDoorListNew, RowOf(form.gvDoorListNew, "Front"))
            Click(form.btAccessRightAddNew)
        Next
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = form.gvAccessRightListNew
        ' A function rather than a value, so each call reads the grid as it is at that moment.
        Dim entries = Function() Enumerable.Range(0, view.DataRowCount).Select(Function(r) view.GetRowCellDisplayText(r, view.Columns(0)) & " " & view.GetRowCellDisplayText(r, view.Columns(1))).ToArray()
        Assert.Equal({"Front Office", "Front Night"}, entries())

        ' Only the chosen entry goes, even though the other entry shows the same door name.
        ClickRow(form.grdAccessRightListNew, 0)
        Click(form.btAccessRightRemoveNew)
        Assert.Equal({"Front Night"}, entries())
    End Sub

    ' The first row of a grid whose first column shows this text.
    Private Shared Function RowOf(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal text As String) As Integer
        ' First throws InvalidOperationException when no row shows the text, so a missing row
        ' fails the test at this point.
        Return Enumerable.Range(0, view.DataRowCount).First(Function(r) view.GetRowCellDisplayText(r, view.Columns(0)) = text)
    End Function

    <Fact>
    Public Sub BatchRegistersTheFoundCardsInSevensAndUnregistersThem()
        ' Eight Acme holders, 1001 to 1008, with cards 11111111 to 11111118. One holder in Newco
        ' must stay out of the search.
        SeedHolders(Enumerable.Range(1, 8).Select(Function(i) (1000 + i) & "|Holder " & i & "|Acme|Sales|" & (11111110 + i)).ToArray())
        SeedHolders("2001|Other|Newco|Works|22222222")
        StartOnTab(Function(f) f.tabBatchProcess)
        form.cbeBatchCHRCompany.Text = "Acme"
        Click(form.btBatchCHRSearch)
        Assert.Equal(8, form.gvCardCardHolderList.DataRowCount)

        ' No controller checked: refused. The first item checks them all.
        form.clbBatchCardHolderController.SetItemChecked(0, False)
        ' Unchecking item 0 unchecks every controller, so Register has none to send to.
        Assert.Equal(0, form.clbBatchCardHolderController.CheckedItemsCount)
        Click(form.btBatchCHRRegister)
        Assert.Equal({"Choose a controller."}, messages.ToArray())
        form.clbBatchCardHolderController.SetItemChecked(0, True)
        ' Two items are checked: item 0 and the one controller.
        Assert.Equal(2, form.clbBatchCardHolderController.CheckedItemsCount)

        messages.Answers.Enqueue(DialogResult.No)
        WhenOpen(Of CommunicationStatus)(Sub(f) f.Close())
        Click(form.btBatchCHRRegister)
        ' Cards are sent seven to a packet, joined by '■'. Eight cards give one packet of seven
        ' (11111111 to 11111117) and one packet holding 11111118.
        Dim cards As String = String.Join("■", Enumerable.Range(1, 7).Select(Function(i) 11111110 + i))
        Assert.Equal({"IDRB|" & cards, "IDRB|11111118"}, Rows("SELECT PacketCommand, PacketData1 FROM Comm_Send_Packet ORDER BY PacketIDX"))

        ' Unregister, then the holders are deleted too.
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        ' Answers are used in order: the first question gets No, and the later question about
        ' deleting from the database gets Yes.
        messages.Answers.Enqueue(DialogResult.No)
        messages.Answers.Enqueue(DialogResult.Yes)
        WhenOpen(Of CommunicationStatus)(Sub(f) f.Close())
        Click(form.btBatchCHRUnregister)
        Assert.Equal({"IDDB|" & cards, "IDDB|11111118"}, Rows("SELECT PacketCommand, PacketData1 FROM Comm_Send_Packet ORDER BY PacketIDX"))
        Assert.Equal("Do you want to delete the card holders from the database too?", messages.Last())
        ' Because that question was answered Yes, the eight Acme holders are deleted and only the
        ' Newco holder is left.
        Assert.Equal({"2001"}, Rows("SELECT PersonID FROM Data_Person"))
    End Sub

    <Fact>
    Public Sub BatchModifiesTheChosenHoldersAndSavesThem()
        SeedHolders("1001|Ann Lee|Acme|Sales|11111111", "1002|Bob Day|Acme|Sales|22222222")
        ' The holders were seeded with no DepartmentID. Works, inserted second, is the department
        ' whose ID 2 appears below.
        Seed("INSERT INTO Data_Department (DepartmentName) VALUES (N'Sales')", "INSERT INTO Data_Department (DepartmentName) VALUES (N'Works')")
        StartOnTab(Function(f) f.tabBatchProcess)
        Click(form.btBatchModiCHRSearch)
        Assert.Equal(2, form.gvCardModiCardHolderList.DataRowCount)

        ' Row 1 chooses Bob Day (1002). Only the checked fields are applied, and only to the
        ' chosen holders.
        ClickRow(form.grdCardModiReport, 1)
        form.ceBatchModiDepartment.Checked = True
        form.cbeBatchModiDepartment.Text = "Works"
        form.ceBatchModiExpDate.Checked = True
        form.dtBatchModiExpDate.DateTime = New Date(2030, 6, 30)
        Click(form.btBatchModiApply)
        ' Column 3 shows the department. Only row 1 changed.
        Assert.Equal({"Sales", "Works"}, {form.gvCardModiCardHolderList.GetRowCellDisplayText(0, form.gvCardModiCardHolderList.Columns(3)), form.gvCardModiCardHolderList.GetRowCellDisplayText(1, form.gvCardModiCardHolderList.Columns(3))})

        WhenOpen(Of CommunicationStatus)(Sub(f) f.Close())
        Click(form.btBatchModiSave)
        ' Only the send question is shown, with no answer queued, and one packet with 1002's card
        ' is written.
        Assert.Equal({"Do you want to send the card holder to the controllers?"}, messages.ToArray())
        Assert.Equal({"1001||Sales", "1002|2|Works"}, Rows("SELECT PersonID, DepartmentID, DepartmentName FROM Data_Person ORDER BY PersonID"))
        ' The expiry date is stored as yyyyMMdd: 30 June 2030 becomes 20300630. Ann Lee's date
        ' stays empty.
        Assert.Equal({"1001|", "1002|20300630"}, Rows("SELECT PersonID, IDValidDateEnd FROM Data_Person_Cardholder ORDER BY PersonID"))
        Assert.Equal({"BatchModi|1002"}, Rows("SELECT Cardholder_Mngt_Type, Cardholder_Mngt_CardholderID FROM App_Cardholder_Mngt_Log"))
        Assert.Equal({"IDRB|22222222"}, Rows("SELECT PacketCommand, PacketData1 FROM Comm_Send_Packet"))
    End Sub

    <Fact>
    Public Sub ImportsHoldersFromACsvFileWithTheirNewCompanies()
        ' Acme already has company ID 1, so the new company Newco gets 2.
        Seed("INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'001', N'Staff')", "INSERT INTO Data_Company (CompanyName) VALUES (N'Acme')")
        StartOnTab(Function(f) f.tabBatchProcess)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "zennevio-import.csv")
        ' Fields per line: ID, name, company, department, title, card, expiry, password and one
        ' more text. Lines end in LF.
        IO.File.WriteAllText(file, "3001,Cara Moss,Acme,Sales,Clerk,44444444,20301231,,first" & vbLf & "3002,Dan Roe,Newco,Works,,55555555,,1234," & vbLf)
        ImportFile(file)
        ' The grid shows the row number first, an empty password as 0000 and "All Doors" as the
        ' default group. Its last column, empty until registering, ends the text in a space.
        Assert.Equal("1 3001 Cara Moss Acme Sales Clerk 44444444 20301231 0000 All Doors first ", ImportRow(0))

        ' Applying with "all" checked puts Staff on every imported row.
        form.ceBatchImportCHRAccessRightAll.Checked = True
        form.cbImportCHRAccessRight.Text = "Staff"
        Click(form.btBatchImportCHRAccessRightApply)
        Click(form.btBatchImportCHRRegister)

        ' After registering, the last column shows "Registered". Dan Roe's empty expiry and empty
        ' title still show as blanks.
        Assert.Equal("2 3002 Dan Roe Newco Works  55555555  1234 Staff  Registered", ImportRow(1))
        Assert.Equal({"3001|Cara Moss|1|Acme|Sales|Clerk", "3002|Dan Roe|2|Newco|Works|"}, Rows("SELECT PersonID, PersonLastName, CompanyID, CompanyName, DepartmentName, TitleName FROM Data_Person ORDER BY PersonID"))
        ' An empty expiry is stored as 20501231, and Cara Moss's password as 0000. Both holders
        ' get group 001.
        Assert.Equal({"3001|44444444|0000|001|20301231", "3002|55555555|1234|001|20501231"}, Rows("SELECT PersonID, IDRF, IDPassword, IDAccessRightID1, IDValidDateEnd FROM Data_Person_Cardholder WHERE IDIndex = '1' ORDER BY PersonID"))
        ' Neither department was in Data_Department before the import, so both are added.
        Assert.Equal({"Sales", "Works"}, Rows("SELECT DepartmentName FROM Data_Department ORDER BY DepartmentName"))
        Assert.Equal({"BatchImport|3001", "BatchImport|3002"}, Rows("SELECT Cardholder_Mngt_Type, Cardholder_Mngt_CardholderID FROM App_Cardholder_Mngt_Log ORDER BY Cardholder_Mngt_CardholderID"))
    End Sub

    ' Each imported row's cell shows its own flag: after a row with an empty card number, the next row's card that is
    ' no number has red text on the normal background, not the empty card's red background.
    <Fact>
    Public Sub MarksEachImportedCardCellByItsOwnRow()
        StartOnTab(Function(f) f.tabBatchProcess)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "zennevio-import-marks.csv")
        ' The first row has an empty card, and the second row's card, 12AB, is not a number.
        IO.File.WriteAllText(file, "3001,Cara Moss,,,,,,," & vbLf & "3002,Dan Roe,,,,12AB,,," & vbLf)
        ImportFile(file)

        ' Both cells are formatted one after the other in the same grid, so a colour left over
        ' from row 0 would show in row 1.
        Dim emptyCard As DataGridViewCellStyle = PaintedStyle(form.grdCardHolderImportList, 0, "IDRF")
        Dim noNumber As DataGridViewCellStyle = PaintedStyle(form.grdCardHolderImportList, 1, "IDRF")

        Assert.Equal(Color.Red, emptyCard.BackColor)
        Assert.Equal(Color.Red, noNumber.ForeColor)
        ' The style starts with no colours set, so a background other than red means row 1 kept
        ' the normal one.
        Assert.NotEqual(Color.Red, noNumber.BackColor)
    End Sub

    <Fact>
    Public Sub ImportsTheRowsOfAWorkbooksFirstSheetAndRefusesAFileThatIsNone()
        StartOnTab(Function(f) f.tabBatchProcess)
        Dim book As String = IO.Path.Combine(IO.Path.GetTempPath(), "zennevio-import.xlsx")
        ' The cards are written as numbers and everything else as text; empty texts leave their
        ' cells out.
        WriteWorkbook(book, {"4001", "Eve Park", "Acme", "Sales", "", 66666666, "", "4321", "temp"}, {"4002", "Finn Holt", "", "", "", 77777777, "", "", ""})
        ImportFile(book)
        ' As with CSV, an empty password shows 0000 and the group defaults to "All Doors". Missing
        ' cells show as blanks.
        Assert.Equal({"1 4001 Eve Park Acme Sales  66666666  4321 All Doors temp ", "2 4002 Finn Holt    77777777  0000 All Doors  "}, {ImportRow(0), ImportRow(1)})
        ' Reading a proper workbook shows no message box.
        Assert.Empty(messages)

        ' Mono's file dialog keeps its last answer (OK) and may close at once when shown again: the next file in a new start.
        CardHolders.Close(form)
        StartOnTab(Function(f) f.tabBatchProcess)
        Dim notABook As String = IO.Path.Combine(IO.Path.GetTempPath(), "zennevio-notabook.xlsx")
        ' Plain text that is not a zip package, even though it carries the workbook's extension.
        IO.File.WriteAllText(notABook, "ID,Name")
        ImportFile(notABook)
        ' Exactly one message, and no row, for a file that cannot be read.
        Assert.Single(messages)
        Assert.Equal(0, form.gvCardHolderImportList.DataRowCount)
    End Sub

    <Fact>
    Public Sub ImportsThePhotosNamedByTheHoldersIDs()
        SeedHolders("1001|Ann Lee|Acme|Sales|11111111", "1002|Bob Day|Acme|Sales|22222222")
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "zennevio-photos")
        IO.Directory.CreateDirectory(folder)
        ' An 8×8 picture saved only for 1002, named after its PersonID with the .png extension.
        Using photo As New Drawing.Bitmap(8, 8)
            photo.Save(IO.Path.Combine(folder, "1002.png"), Drawing.Imaging.ImageFormat.Png)
        End Using
        StartOnTab(Function(f) f.tabBatchProcess)
        form.teBatchImportCHRPhotoFolder.Text = folder
        ' Photos are matched to holders by file name. 1001 has no file, so it keeps no photo.
        Click(form.btBatchImportCHRPhotoRegister)

        ' The message counts the photos that were imported: one here.
        Assert.Equal({"1 photos are imported."}, messages.ToArray())
        Assert.Equal({"1001|0", "1002|1"}, Rows("SELECT PersonID, CASE WHEN PersonPhoto IS NULL THEN 0 ELSE 1 END FROM Data_Person ORDER BY PersonID"))
    End Sub

    ' ---- the user's ways into the grids and dialogs ----

    ' Chooses a file in the import's file dialog (its name typed, then Open) and waits until the grid shows its rows.
    Private Sub ImportFile(ByVal path As String)
        MakeTheFileDialogsFolder()
        ' The handler searches the dialog's whole control tree for the first editable combo, which
        ' takes the file name, and for the button whose text is "Open".
        WhenOpen(Of Form)(Sub(f)
                                          AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                          AllControls(f).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                      End Sub)
        Click(form.btBatchImportCHRFileOpen)
        ' Waits while the timer that reads the file is on, with no time limit, or until the file
        ' box shows the path, for at most 10 seconds.
        Dim until As Date = Now.AddSeconds(10)
        While form.tmrReadImportedFile.Enabled OrElse (form.teBatchImportCHRFile.Text <> path AndAlso Now < until)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Function ImportRow(ByVal rowHandle As Integer) As String
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = form.gvCardHolderImportList
        ' Columns 0 to 11 are joined, so a row always gives 12 texts with 11 spaces between them,
        ' even when some texts are empty.
        Return String.Join(" ", Enumerable.Range(0, 12).Select(Function(c) view.GetRowCellDisplayText(rowHandle, view.Columns(c))))
    End Function

    ' Types a text into a cell of a grid and leaves the cell, as the user does: the error the grid then shows there.
    Private Shared Function EditCell(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal text As String) As String
        ' The grid control holds a DataGridView, and its cells are found by the grid column's
        ' Name.
        Dim rows As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        Dim cell As DataGridViewCell = rows.Rows(row).Cells(column.Name)
        rows.CurrentCell = cell
        ' BeginEdit(True) opens the cell's editor with its text selected. EndEdit commits the
        ' typed text and runs the cell's validation, which may set ErrorText.
        rows.BeginEdit(True)
        rows.EditingControl.Text = text
        rows.EndEdit()
        Application.DoEvents()
        Return cell.ErrorText
    End Function

    ' A click on a cell of a grid (a button cell's button).
    Private Shared Sub ClickCell(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
        Dim rows As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        Dim cell As DataGridViewCell = rows.Rows(row).Cells(column.Name)
        rows.CurrentCell = cell
        ' OnCellClick is protected, so it is called through reflection. This raises CellClick for
        ' the cell as a mouse click would.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(rows, New Object() {New DataGridViewCellEventArgs(cell.ColumnIndex, row)})
        Application.DoEvents()
    End Sub

    ' The colours a grid's cell is painted in, as the grid formats the cell when it paints it.
    Private Shared Function PaintedStyle(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer, ByVal fieldName As String) As DataGridViewCellStyle
        Dim rows As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        Dim column As DataGridViewColumn = rows.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = fieldName)
        ' The arguments start with a new, empty style. The grid's formatting handler sets the
        ' colours on e.CellStyle, which is returned.
        Dim e As New DataGridViewCellFormattingEventArgs(column.Index, row, rows.Rows(row).Cells(column.Index).Value, GetType(String), New DataGridViewCellStyle())
        ' The parameter type is given so that reflection picks the OnCellFormatting overload that
        ' takes these arguments.
        GetType(DataGridView).GetMethod("OnCellFormatting", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(DataGridViewCellFormattingEventArgs)}, Nothing).Invoke(rows, New Object() {e})
        Return e.CellStyle
    End Function

    ' A click on a row of a grid: it becomes the focused and the selected row.
    Private Shared Sub ClickRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer)
        Dim rows As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        ' Moving the current cell to the row's first column makes that row focused and selected.
        ' DoEvents lets the handlers that follow the row run.
        rows.CurrentCell = rows.Rows(row).Cells(0)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Depth first: each control comes before its children. This is how the file dialog's combo and
    ''' button are found however deeply they are nested.
    ''' </summary>
    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandChild As Control In AllControls(child)
                Yield grandChild
            Next
        Next
    End Function

    ' A workbook (.xlsx) of one sheet with these rows from A1 on: text as inline strings, numbers as numbers.
    Private Shared Sub WriteWorkbook(ByVal path As String, ParamArray ByVal rows()() As Object)
        Const Main As String = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Const Relations As String = "http://schemas.openxmlformats.org/package/2006/relationships"
        Const Kinds As String = "http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
        ' Row r becomes sheet row r + 1, and value c goes to column letter A + c. The third value
        ' of the second row, for example, goes to C2. Letters run only from A to Z.
        Dim cells As String = String.Join("", rows.Select(Function(row, r) "<row r=""" & (r + 1) & """>" & String.Join("", row.Select(Function(value, c)
                                                                                                                                           Dim at As String = ChrW(AscW("A"c) + c) & (r + 1)
                                                                                                                                           ' An empty string gives no cell at all. Other
                                                                                                                                           ' strings go in as inline strings, so no
                                                                                                                                           ' shared-strings part is needed.
                                                                                                                                           If TypeOf value Is String Then Return If(CStr(value) = "", "", "<c r=""" & at & """ t=""inlineStr""><is><t>" & CStr(value) & "</t></is></c>")
                                                                                                                                           Return "<c r=""" & at & """><v>" & CStr(value) & "</v></c>"
                                                                                                                                       End Function)) & "</row>"))
        ' The least a package needs: content types, the root relation to the workbook, the
        ' workbook's single sheet and its relation to sheet1.xml.
        Dim parts As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/>" &
                                    "<Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""" & Relations & """><Relationship Id=""rId1"" Type=""" & Kinds & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""" & Main & """ xmlns:r=""" & Kinds.TrimEnd("/"c) & """><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""" & Relations & """><Relationship Id=""rId1"" Type=""" & Kinds & "worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", "<worksheet xmlns=""" & Main & """><sheetData>" & cells & "</sheetData></worksheet>"}}
        ' ZipFile.Open in Create mode throws if the file already exists. File.Delete does nothing
        ' when there is no file, so a file left by an earlier run is removed first.
        IO.File.Delete(path)
        Using zip As IO.Compression.ZipArchive = IO.Compression.ZipFile.Open(path, IO.Compression.ZipArchiveMode.Create)
            For Each part As KeyValuePair(Of String, String) In parts
                ' Each writer is closed before the next entry is created, because an archive in
                ' Create mode can have only one entry open at a time.
                Using writer As New IO.StreamWriter(zip.CreateEntry(part.Key).Open())
                    writer.Write(part.Value)
                End Using
            Next
        End Using
    End Sub
End Class
