' The card holders' jobs, through the form as ZenneVio.exe creates it, on a database made from Database/Schema.sql
' with one controller (VC4, firmware that takes access groups: the "New" tabs).
<Collection("ZenneVio")>
Public Class CardHolderTests
    Implements IDisposable

    ''' <summary>
    ''' Collects the texts of the message boxes the program shows, in the order shown; the tests
    ''' compare it whole, by its last entry or by its first two, and clear it to drop the messages
    ''' of setup steps.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Set by each test that starts the program; it stays Nothing in the test refused at login, and
    ''' Dispose passes it to CardHolders.Close either way.
    ''' </summary>
    Private form As Global.ZenneVio.ZenneVio

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts on a fresh database with one
    ''' VC4 controller at firmware 02100 and access group 000 named "All Doors".
    ''' </summary>
    Public Sub New()
        CardHolders.NewDatabase(
            "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType, FirmwareVersion) VALUES (N'1', N'1', N'Controller 1', N'10.197.12.2', N'5000', N'VC4', N'02100')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'000', N'All Doors')")
    End Sub

    ''' <summary>
    ''' Closes the form before killing the comm modules, so that saves made during the test cannot
    ''' leave a module running into the next test of the collection.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        messages.Dispose()
        CardHolders.Close(form)
        CommunicationFunctions.KillCommModule()
    End Sub

    ' A new holder on the "New" tab: name, ID, card 1 (type, number, access group).
    Private Sub EnterNewHolder(ByVal id As String, ByVal name As String, ByVal card As String)
        ' Clicking New first clears the "New" tab, so on a second call in one test the fields hold
        ' only the holder entered here.
        Click(form.btPersonNewNew)
        form.tbPersonIDNew.Text = id
        form.tbPersonNameNew.Text = name
        form.cbPersonCardType1New.SelectedIndex = 0
        form.tbPersonCardNo1New.Text = card
        ' Chosen by name: "All Doors" is the group 000 that the constructor inserted, which the
        ' save stores as IDAccessRightID1 = 000.
        form.cbAccessRight11New.Text = "All Doors"
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsOnTheTabsTheControllersTake()
        ' With a user ID and password the program logs in without showing the Login dialog.
        form = CardHolders.Start("admin", "admin")

        Assert.Equal("admin", Common.gLoginID)
        ' Rows yields each row as its columns joined by "|", so "admin|Login" is ConLog_ID admin
        ' with ConLog_ConType Login.
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
        ' Firmware 02100 shows the "New" tab and hides the plain one; the plain-tab tests below
        ' set firmware 02000 to get the reverse.
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, form.tabCardHolderMngtNew.Visibility)
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, form.tabCardHolderMngt.Visibility)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub RefusesAUserWithoutTheCardHolderProgram()
        ' No form has been started yet, so the test opens the database connection itself before
        ' inserting the user.
        DatabaseHelper.ConnectDatabase()
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Master (UserID, UserName, UserPassword, UserAdmin, UserType) VALUES (N'op', N'Operator', N'pw', N'0', N'1')")
        ' The only program row for this user; the refusal below shows that it does not let the
        ' user open this program.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'op', N'6')")
        messages.Dispose()

        Assert.Equal("You do not have permission to use this program.", CardHolders.StartUntilMessage("op", "pw"))
        ' Reconnects after the refused start before reading; the empty log shows that the refusal
        ' writes no Login row.
        DatabaseHelper.ConnectDatabase()
        Assert.Empty(Rows("SELECT ConLog_ID FROM App_Connect_Log"))
    End Sub

    <Fact>
    Public Sub SavesANewHolderAndQueuesItsCardWhenAskedToSend()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        ' A 6 by 8 bitmap has an unusual size, so reading 6 by 8 back from PersonPhoto shows that
        ' this image was the one stored.
        form.pbPersonPhotoNew.Image = New Bitmap(6, 8)
        Click(form.btPersonSaveNew)

        ' After the saved message comes the send question; the packet found below shows that the
        ' save went on to queue the card after it.
        Assert.Equal({"The card holder is saved.", "Do you want to send the card holder to the controllers?"}, messages.ToArray())
        Using photo As Image = Image.FromStream(New IO.MemoryStream(DirectCast(DatabaseHelper.cmdExcuteScalar("SELECT PersonPhoto FROM Data_Person"), Byte())))
            Assert.Equal(New Size(6, 8), photo.Size)
        End Using
        Assert.Equal({"1001|Ann Lee"}, Rows("SELECT PersonID, PersonLastName FROM Data_Person"))
        ' Each holder gets three card rows: slot 1 carries the card with IDRFUSE 1 and group 000,
        ' while slots 2 and 3 are written empty with IDRFUSE 0.
        Assert.Equal({"1|12345678|1|000", "2||0|", "3||0|"}, Rows("SELECT IDIndex, IDRF, IDRFUSE, IDAccessRightID1 FROM Data_Person_Cardholder WHERE PersonID = '1001' ORDER BY IDIndex"))
        ' On the "New" tabs the IDR1 packet carries the card slot (1) as PacketData1, not the
        ' person ID, and waits with status SW.
        Assert.Equal({"IDR1|1|12345678|SW"}, Rows("SELECT PacketCommand, PacketData1, PacketData2, PacketStatus FROM Comm_Send_Packet WHERE DeviceID = '1'"))
        ' Sending also opens the communication status window.
        Assert.NotNull(CardHolders.OpenForm(Of CommunicationStatus)())
    End Sub

    <Fact>
    Public Sub SavingAHolderThreeTimesStartsOneCommModuleForItsController()
        ' The modules that the saves of earlier tests started.
        CommunicationFunctions.KillCommModule()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")

        ' Saving the same unchanged holder three times.
        For i As Integer = 1 To 3
            Click(form.btPersonSaveNew)
        Next

        ' Each save queues its own IDR1 packet, so three saves give three rows.
        Assert.Equal(3, Rows("SELECT PacketIDX FROM Comm_Send_Packet WHERE PacketCommand = N'IDR1'").Length)
        ' Only one module entry (controller IP, port, work and device ID) comes out of the three
        ' saves, so a later save does not start a second module for a controller that already has
        ' one.
        Assert.Equal({"10.197.12.2 5000 1 1 CD4X"}, CommModules())
    End Sub

    <Fact>
    Public Sub MarksAMissingNameAndSavesNothing()
        form = CardHolders.Start("admin", "admin")
        ' The name is empty; every other field is filled as usual.
        EnterNewHolder("1002", "", "12345678")
        Click(form.btPersonSaveNew)

        ' The missing name is marked on the field itself, with no message box, and no row is
        ' written, so the check runs before any database write.
        Assert.Equal("Enter the name.", form.ErrorProvider1.GetError(form.tbPersonNameNew))
        Assert.Empty(Rows("SELECT PersonID FROM Data_Person"))
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub StartsWithTheLoginDialogWithoutArgumentsAndLogsOutToIt()
        ' Registered before Start, because without arguments the Login dialog opens during Start
        ' itself.
        WhenOpen(Of Login)(AddressOf LogIn)
        form = CardHolders.Start()
        Assert.Equal("admin", Common.gLoginID)
        Assert.True(form.Visible)

        ' Log out: asked, then the Login dialog; the form stays open.
        Dim asked As Boolean = False
        ' Sets asked so the test can prove that logging out brought the Login dialog back.
        WhenOpen(Of Login)(Sub(f)
                               asked = True
                               LogIn(f)
                           End Sub)
        Click(form.lkLogout)
        Assert.True(asked)
        Assert.Equal({"Do you want to log out?"}, messages.ToArray())
        ' After the logout and a new login the same form is still in use.
        Assert.False(form.IsDisposed)

        ' Exit: asked, then closed with a Logout row.
        Click(form.lkExit)
        Assert.Equal("Do you want to close card holder management?", messages.Last())
        ' Either a disposed or a hidden form counts as closed.
        Assert.True(form.IsDisposed OrElse Not form.Visible)
        ' Exactly two log rows: the logout through lkLogout and the login after it wrote none,
        ' only the start and the exit did.
        Assert.Equal({"admin|Login", "admin|Logout"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
    End Sub

    ''' <summary>
    ''' Controls.Find searches child controls recursively, and indexing (0) throws if a control of
    ''' that name is missing.
    ''' </summary>
    Private Shared Sub LogIn(ByVal frmLogin As Login)
        frmLogin.Controls.Find("teUserID", True)(0).Text = "admin"
        frmLogin.Controls.Find("tePassword", True)(0).Text = "admin"
        CType(frmLogin.Controls.Find("btOK", True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub FindsHoldersAndOpensOneWithADoubleClick()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        Click(form.btPersonSaveNew)
        EnterNewHolder("2002", "Bob Annson", "87654321")
        Click(form.btPersonSaveNew)

        ' With search type 2 the text "Ann" hits both "Ann Lee" and "Bob Annson" (neither ID nor
        ' card contains it), so two rows are found.
        form.cbSearchType.SelectedIndex = 2
        form.tbSearch.Text = "Ann"
        Click(form.btSearch)
        Assert.Equal(2, form.gvSearchList.DataRowCount)

        ' With search type 3, "8765" is found only in card 87654321, which is holder 2002's.
        form.cbSearchType.SelectedIndex = 3
        form.tbSearch.Text = "8765"
        Click(form.btSearch)
        Assert.Equal(1, form.gvSearchList.DataRowCount)
        ' Column 3 of the search list holds the holder ID.
        Assert.Equal("2002", form.gvSearchList.GetRowCellDisplayText(0, form.gvSearchList.Columns(3)))

        ' New empties the tab first, so the values checked below can only have come from the
        ' double click.
        Click(form.btPersonNewNew)
        ' Row 0 is the only row the card search left.
        form.gvSearchList.FocusedRowHandle = 0
        CardHolders.DoubleClick(form.grSearchList)
        Assert.Same(form.tabCardHolderMngtNew, form.tcgCardholderManagement.SelectedTabPage)
        Assert.Equal("2002", form.tbPersonIDNew.Text)
        Assert.Equal("Bob Annson", form.tbPersonNameNew.Text)
        Assert.Equal("87654321", form.tbPersonCardNo1New.Text)
    End Sub

    <Fact>
    Public Sub QueuesTheDeleteOfTheOldCardWhenCardOneChanges()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        Click(form.btPersonSaveNew)
        ' Empties the queue so that only the packets of the edit below are counted.
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")

        ' Only card 1 changes; the ID stays 1001.
        form.tbPersonCardNo1New.Text = "11112222"
        Click(form.btPersonSaveNew)

        Assert.Equal({"1|11112222"}, Rows("SELECT IDIndex, IDRF FROM Data_Person_Cardholder WHERE IDRF <> ''"))
        ' The delete comes first (by PacketIDX) and carries the person ID 1001 with the old card;
        ' the register then carries slot 1 with the new card.
        Assert.Equal({"IDD0|1001|12345678", "IDR1|1|11112222"}, Rows("SELECT PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet ORDER BY PacketIDX"))
    End Sub

    ' The ID, card 1 and registration date changed in one save: the old card is still deleted from the controllers,
    ' under the old ID, and the new date is kept.
    <Fact>
    Public Sub QueuesTheDeleteOfTheOldCardWhenTheIdChangesToo()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        Click(form.btPersonSaveNew)
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")

        form.tbPersonIDNew.Text = "1002"
        form.tbPersonCardNo1New.Text = "11112222"
        ' Stored as text in yyyyMMdd form: 5 March 2024 becomes "20240305".
        form.deRegistrationDateNew.EditValue = New Date(2024, 3, 5)
        Click(form.btPersonSaveNew)

        Assert.Equal({"1002|1|11112222"}, Rows("SELECT PersonID, IDIndex, IDRF FROM Data_Person_Cardholder WHERE IDRF <> ''"))
        Assert.Equal({"20240305"}, Rows("SELECT PersonRegistrationDate FROM Data_Person"))
        Assert.Equal({"IDD0|1001|12345678", "IDR1|1|11112222"}, Rows("SELECT PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet ORDER BY PacketIDX"))
    End Sub

    <Fact>
    Public Sub DeletesAHolderAfterTwoQuestionsAndQueuesTheDeletes()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        Click(form.btPersonSaveNew)
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        ' Drops the save messages, so that Take(2) sees only the two delete questions.
        messages.Clear()

        Click(form.btPersonDeleteNew)

        ' Only the first two messages are checked; anything shown after them is not.
        Assert.Equal({"Do you want to unregister the card holder from the controllers?", "Do you want to delete the card holders from the database too?"}, messages.Take(2).ToArray())
        Assert.Empty(Rows("SELECT PersonID FROM Data_Person"))
        Assert.Empty(Rows("SELECT PersonID FROM Data_Person_Cardholder"))
        ' The delete that a full removal queues carries the card slot "1" as PacketData1, while
        ' the one an edit queues carries the person ID.
        Assert.Equal({"IDD0|1|12345678"}, Rows("SELECT PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet"))
    End Sub

    ' With a controller whose firmware takes no access groups the plain tabs show; a holder saved there has its
    ' card rows staged for the controllers, and sending copies them to the queue.
    <Fact>
    Public Sub SavesOnThePlainTabsWithTheCardRowsStagedForTheControllers()
        DatabaseHelper.ConnectDatabase()
        ' Changed before Start because the tab choice follows the controller's firmware when the
        ' form starts; 02000 gives the plain tabs.
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device SET FirmwareVersion = N'02000'")
        form = CardHolders.Start("admin", "admin")
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, form.tabCardHolderMngt.Visibility)
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, form.tabCardHolderMngtNew.Visibility)

        Click(form.btPersonNew)
        form.tbPersonID.Text = "1001"
        form.tbPersonName.Text = "Ann Lee"
        form.tbPersonCardNo1.Text = "12345678"
        ' Every plain-tab save in these tests also fills password 1.
        form.tbPersonPassword1.Text = "1234"
        Click(form.btPersonSave)

        Assert.Equal({"The card holder is saved.", "Do you want to send the card holder to the controllers?"}, messages.ToArray())
        Assert.Equal({"1001|Ann Lee"}, Rows("SELECT PersonID, PersonLastName FROM Data_Person"))
        ' On the plain tabs the packet is first staged in Comm_Send_Packet_Cardholder with the
        ' controller's IP and device, with the person ID (not the slot) as PacketData1.
        Assert.Equal({"10.197.12.2|1|IDR1|1001|12345678"}, Rows("SELECT DestIPAddress, DeviceID, PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet_Cardholder"))
        ' Sending copies the staged row into Comm_Send_Packet with status SW.
        Assert.Equal({"10.197.12.2|IDR1|1001|12345678|SW"}, Rows("SELECT DestIPAddress, PacketCommand, PacketData1, PacketData2, PacketStatus FROM Comm_Send_Packet WHERE PacketCommand = 'IDR1'"))
        ' A plain-tab save also writes a management log row naming the user, the holder and the
        ' action.
        Assert.Equal({"admin|1001|Save"}, Rows("SELECT Cardholder_Mngt_UserID, Cardholder_Mngt_CardholderID, Cardholder_Mngt_Type FROM App_Cardholder_Mngt_Log"))
    End Sub

    ' On the plain tabs, the ID, card 1, ETC and registration date changed in one save: the old card is still deleted
    ' from the controllers under the old ID, the holder's iris row follows to the new ID and card, and the new ETC and
    ' date are kept.
    <Fact>
    Public Sub QueuesTheDeleteOfTheOldCardWhenTheIdChangesOnThePlainTabs()
        DatabaseHelper.ConnectDatabase()
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device SET FirmwareVersion = N'02000'")
        form = CardHolders.Start("admin", "admin")
        Click(form.btPersonNew)
        form.tbPersonID.Text = "1001"
        form.tbPersonName.Text = "Ann Lee"
        form.tbPersonCardNo1.Text = "12345678"
        form.tbPersonPassword1.Text = "1234"
        Click(form.btPersonSave)
        ' Empties the queue, then adds an iris row under the old ID and card, so the edit has a
        ' row to carry over.
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Data_Person_Iris (PersonID, IDRF) VALUES (N'1001', N'12345678')")

        form.tbPersonID.Text = "1002"
        form.tbPersonCardNo1.Text = "11112222"
        form.tbPersonETC.Text = "Night shift"
        form.deRegistrationDate.EditValue = New Date(2024, 3, 5)
        Click(form.btPersonSave)

        Assert.Equal({"1002|1|11112222"}, Rows("SELECT PersonID, IDIndex, IDRF FROM Data_Person_Cardholder WHERE IDRF <> ''"))
        ' Only the IDD0 packet is checked; the register packet of the same save is not filtered
        ' in.
        Assert.Equal({"IDD0|1001|12345678"}, Rows("SELECT PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet WHERE PacketCommand = 'IDD0'"))
        Assert.Equal({"1002|11112222"}, Rows("SELECT PersonID, IDRF FROM Data_Person_Iris"))
        Assert.Equal({"Night shift|20240305"}, Rows("SELECT PersonETC, PersonRegistrationDate FROM Data_Person"))
    End Sub

    ' On the plain tabs, an edit that changes the ID is refused, as one that keeps it, when card 1 is another holder's.
    <Fact>
    Public Sub RefusesAnotherHoldersCardWhenTheIdChangesOnThePlainTabs()
        DatabaseHelper.ConnectDatabase()
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device SET FirmwareVersion = N'02000'")
        form = CardHolders.Start("admin", "admin")
        ' Two holders, each saved after New clears the tab; the form then still shows 1002.
        For Each holder As String() In {({"1001", "Ann Lee", "12345678"}), ({"1002", "Bob Day", "22223333"})}
            Click(form.btPersonNew)
            form.tbPersonID.Text = holder(0)
            form.tbPersonName.Text = holder(1)
            form.tbPersonCardNo1.Text = holder(2)
            form.tbPersonPassword1.Text = "1234"
            Click(form.btPersonSave)
        Next
        ' Drops the save messages, so the count below covers only the refused edit.
        messages.Clear()

        ' Holder 1002's ID is changed to 1003 and its card 1 to 1001's card 12345678.
        form.tbPersonID.Text = "1003"
        form.tbPersonCardNo1.Text = "12345678"
        Click(form.btPersonSave)

        Assert.Equal(1, messages.Count)
        ' Only the ending is checked; the text in front of " : " is not.
        Assert.EndsWith(" : This card number is already registered.", messages(0))
        ' Neither holder changed: 1002 kept its ID and card, and 1001 kept its card.
        Assert.Equal({"1001|12345678", "1002|22223333"}, Rows("SELECT PersonID, IDRF FROM Data_Person_Cardholder WHERE IDRF <> '' ORDER BY PersonID"))
    End Sub

    <Fact>
    Public Sub AddsACompanyDepartmentAndTitleThatTheCombosThenOffer()
        form = CardHolders.Start("admin", "admin")
        Click(form.btPersonNewNew)
        ' Each button opens the BasicInformation dialog; a handler is registered before each
        ' click, because each click opens the dialog again.
        For Each button As Control In {form.btCompanyMngtNew, form.btDepartmentMngtNew, form.btTitleMngtNew}
            WhenOpen(Of BasicInformation)(Sub(dialog)
                                              Dim find As Func(Of String, Control) = Function(name) dialog.Controls.Find(name, True)(0)
                                              Click(find("btInfoNew"))
                                              ' The name is built from the dialog's own title,
                                              ' which gives the names "Acme Company", "Acme
                                              ' Department" and "Acme Title" checked below.
                                              find("teInfoName").Text = "Acme " & find("lbSetupTitle").Text
                                              Click(find("btInfoSave"))
                                              dialog.Close()
                                          End Sub)
            Click(button)
        Next

        Assert.Equal({"Saved.", "Saved.", "Saved."}, messages.ToArray())
        ' The first company added gets CompanyID 1.
        Assert.Equal({"1|Acme Company"}, Rows("SELECT CompanyID, CompanyName FROM Data_Company"))
        Assert.Equal({"Acme Department"}, Rows("SELECT DepartmentName FROM Data_Department"))
        Assert.Equal({"Acme Title"}, Rows("SELECT TitleName FROM Data_Title"))
        ' The combos are read only after each has been focused; the new names are checked there
        ' without restarting the form.
        CardHolders.Focus(form.cbPersonCompanyNew)
        CardHolders.Focus(form.cbPersonDepartmentNew)
        CardHolders.Focus(form.cbPersonTitleNew)
        Assert.Contains("Acme Company", form.cbPersonCompanyNew.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Assert.Contains("Acme Department", form.cbPersonDepartmentNew.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Assert.Contains("Acme Title", form.cbPersonTitleNew.Items.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub

    ' Card 1 with individual rights (plain tabs): the holder is saved, then the dialog keeps a door with its schedule
    ' for the door's entry and exit readers.
    <Fact>
    Public Sub SavesTheIndividualRightsOfCardOne()
        DatabaseHelper.ConnectDatabase()
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device SET FirmwareVersion = N'02000'")
        ' One enabled door whose entry reader is 1 and exit reader is 2, and schedule 001 named
        ' "Day Shift" for the dialog to offer.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader, DoorEnable) VALUES (N'1', N'1', N'1', N'Front Door', N'Lobby', N'1F', N'1', N'2', N'1')")
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'001', N'Day Shift')")
        form = CardHolders.Start("admin", "admin")
        Click(form.btPersonNew)
        form.tbPersonID.Text = "1001"
        form.tbPersonName.Text = "Ann Lee"
        form.tbPersonCardNo1.Text = "12345678"
        form.tbPersonPassword1.Text = "1234"
        ' Index 1 switches card 1 from an access group to individual rights, which enables the
        ' individual rights button.
        form.rgAccessRightType1.SelectedIndex = 1

        WhenOpen(Of Global.ZenneVio.IndividualAccessRight)(
            Sub(dialog)
                dialog.gvDoorList.FocusedRowHandle = 0
                dialog.gvDoorList.SelectRow(0)
                Click(dialog.btAccessRightAdd)
                ' The schedule is set by its name; it is stored as its ID 001.
                dialog.gvAccessRightList.SetRowCellValue(0, dialog.gvAccessRightList.Columns(1), "Day Shift")
                Click(dialog.btIndiAccessRightSave)
                dialog.Close()
            End Sub)
        Click(form.btIndiAccessRight1)

        Assert.Equal({"1001|1"}, Rows("SELECT PersonID, IDIndex FROM Data_Person_Cardholder WHERE IndiAccessRightUse = '1'"))
        ' One door gives two rows, one for each reader the door row names (1 for entry, 2 for
        ' exit), both with schedule 001.
        Assert.Equal({"1001|1|1|1|1|1|001", "1001|1|1|1|1|2|001"}, Rows("SELECT PersonID, IDIndex, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID FROM Data_Person_Cardholder_Indi_AccessRight ORDER BY ReaderID"))
        Assert.Contains("Saved.", messages)
    End Sub

    ' A door whose DoorEnable is NULL, which the dialog's door list offers: its right is shown when the dialog opens
    ' again, and the next save keeps it.
    <Fact>
    Public Sub KeepsTheIndividualRightOfADoorWithoutAnEnabledFlag()
        DatabaseHelper.ConnectDatabase()
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device SET FirmwareVersion = N'02000'")
        ' DoorEnable is left out of the insert, so it is NULL; no schedule exists either, and none
        ' is set.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader) VALUES (N'1', N'1', N'1', N'Front Door', N'Lobby', N'1F', N'1', N'2')")
        form = CardHolders.Start("admin", "admin")
        Click(form.btPersonNew)
        form.tbPersonID.Text = "1001"
        form.tbPersonName.Text = "Ann Lee"
        form.tbPersonCardNo1.Text = "12345678"
        form.tbPersonPassword1.Text = "1234"
        form.rgAccessRightType1.SelectedIndex = 1
        WhenOpen(Of Global.ZenneVio.IndividualAccessRight)(
            Sub(dialog)
                dialog.gvDoorList.FocusedRowHandle = 0
                dialog.gvDoorList.SelectRow(0)
                Click(dialog.btAccessRightAdd)
                Click(dialog.btIndiAccessRightSave)
                dialog.Close()
            End Sub)
        Click(form.btIndiAccessRight1)
        ' -1 can't be a row count, so it shows whether the second handler ran at all.
        Dim shown As Integer = -1

        WhenOpen(Of Global.ZenneVio.IndividualAccessRight)(
            Sub(dialog)
                ' Rows shown when the dialog opens a second time, before anything is changed.
                shown = dialog.gvAccessRightList.DataRowCount
                Click(dialog.btIndiAccessRightSave)
                dialog.Close()
            End Sub)
        Click(form.btIndiAccessRight1)

        Assert.Equal(1, shown)
        ' After the second save the same two reader rows remain, neither dropped nor doubled.
        Assert.Equal({"1001|1|1|1", "1001|1|1|2"}, Rows("SELECT PersonID, IDIndex, DoorID, ReaderID FROM Data_Person_Cardholder_Indi_AccessRight ORDER BY ReaderID"))
    End Sub

    <Fact>
    Public Sub ReadsCardOneFromTheUsbReader()
        form = CardHolders.Start("admin", "admin")
        Click(form.btPersonNewNew)
        ' The presented bytes read as the number 0x00003039 = 12345, which the form shows as
        ' "0000012345", padded to ten digits.
        UNIONCOMM.SDK.UCBioBSP.UCBioAPI.SmartCard.PresentCard(New Byte() {0, 0, &H30, &H39})
        Try
            Click(form.btReadCardByUSBUCNew)
        Finally
            UNIONCOMM.SDK.UCBioBSP.UCBioAPI.SmartCard.PresentCard(Nothing)
        End Try
        Assert.Equal("0000012345", form.tbPersonCardNo1New.Text)
        Assert.Empty(messages)
    End Sub
End Class
