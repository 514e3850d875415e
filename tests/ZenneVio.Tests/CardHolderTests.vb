' The card holders' jobs, through the form as ZenneVio.exe creates it, on a database made from Database/Schema.sql
' with one controller (VC4, firmware that takes access groups: the "New" tabs).
<Collection("ZenneVio")>
Public Class CardHolderTests
    Implements IDisposable

    Private ReadOnly messages As New CardHolders.MessageBoxes
    Private form As Global.ZenneVio.ZenneVio

    Public Sub New()
        CardHolders.NewDatabase(
            "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType, FirmwareVersion) VALUES (N'1', N'1', N'Controller 1', N'10.197.12.2', N'5000', N'VC4', N'02100')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'000', N'All Doors')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        messages.Dispose()
        CardHolders.Close(form)
    End Sub

    ' A new holder on the "New" tab: name, ID, card 1 (type, number, access group).
    Private Sub EnterNewHolder(ByVal id As String, ByVal name As String, ByVal card As String)
        Click(form.btPersonNewNew)
        form.tbPersonIDNew.Text = id
        form.tbPersonNameNew.Text = name
        form.cbPersonCardType1New.SelectedIndex = 0
        form.tbPersonCardNo1New.Text = card
        form.cbAccessRight11New.Text = "All Doors"
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsOnTheTabsTheControllersTake()
        form = CardHolders.Start("admin", "admin")

        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, form.tabCardHolderMngtNew.Visibility)
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, form.tabCardHolderMngt.Visibility)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub SavesANewHolderAndQueuesItsCardWhenAskedToSend()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        Click(form.btPersonSaveNew)

        Assert.Equal({"The card holder is saved.", "Do you want to send the card holder to the controllers?"}, messages.ToArray())
        Assert.Equal({"1001|Ann Lee"}, Rows("SELECT PersonID, PersonLastName FROM Data_Person"))
        Assert.Equal({"1|12345678|1|000", "2||0|", "3||0|"}, Rows("SELECT IDIndex, IDRF, IDRFUSE, IDAccessRightID1 FROM Data_Person_Cardholder WHERE PersonID = '1001' ORDER BY IDIndex"))
        Assert.Equal({"IDR1|1|12345678|SW"}, Rows("SELECT PacketCommand, PacketData1, PacketData2, PacketStatus FROM Comm_Send_Packet WHERE DeviceID = '1'"))
        Assert.NotNull(CardHolders.OpenForm(Of CommunicationStatus)())
    End Sub

    <Fact>
    Public Sub MarksAMissingNameAndSavesNothing()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1002", "", "12345678")
        Click(form.btPersonSaveNew)

        Assert.Equal("Enter the name.", form.ErrorProvider1.GetError(form.tbPersonNameNew))
        Assert.Empty(Rows("SELECT PersonID FROM Data_Person"))
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub StartsWithTheLoginDialogWithoutArgumentsAndLogsOutToIt()
        CardHolders.WhenOpen(Of Login)(AddressOf LogIn)
        form = CardHolders.Start()
        Assert.Equal("admin", Common.gLoginID)
        Assert.True(form.Visible)

        ' Log out: asked, then the Login dialog; the form stays open.
        Dim asked As Boolean = False
        CardHolders.WhenOpen(Of Login)(Sub(f)
                                           asked = True
                                           LogIn(f)
                                       End Sub)
        Click(form.lkLogout)
        Assert.True(asked)
        Assert.Equal({"Do you want to log out?"}, messages.ToArray())
        Assert.False(form.IsDisposed)

        ' Exit: asked, then closed with a Logout row.
        Click(form.lkExit)
        Assert.Equal("Do you want to close card holder management?", messages.Last())
        Assert.True(form.IsDisposed OrElse Not form.Visible)
        Assert.Equal({"admin|Login", "admin|Logout"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
    End Sub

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

        form.cbSearchType.SelectedIndex = 2
        form.tbSearch.Text = "Ann"
        Click(form.btSearch)
        Assert.Equal(2, form.gvSearchList.DataRowCount)

        form.cbSearchType.SelectedIndex = 3
        form.tbSearch.Text = "8765"
        Click(form.btSearch)
        Assert.Equal(1, form.gvSearchList.DataRowCount)
        Assert.Equal("2002", form.gvSearchList.GetRowCellDisplayText(0, form.gvSearchList.Columns(3)))

        Click(form.btPersonNewNew)
        form.gvSearchList.FocusedRowHandle = 0
        CardHolders.DoubleClick(form.grSearchList)
        Assert.Equal("2002", form.tbPersonIDNew.Text)
        Assert.Equal("Bob Annson", form.tbPersonNameNew.Text)
        Assert.Equal("87654321", form.tbPersonCardNo1New.Text)
    End Sub

    <Fact>
    Public Sub QueuesTheDeleteOfTheOldCardWhenCardOneChanges()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        Click(form.btPersonSaveNew)
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")

        form.tbPersonCardNo1New.Text = "11112222"
        Click(form.btPersonSaveNew)

        Assert.Equal({"1|11112222"}, Rows("SELECT IDIndex, IDRF FROM Data_Person_Cardholder WHERE IDRF <> ''"))
        Assert.Equal({"IDD0|1001|12345678", "IDR1|1|11112222"}, Rows("SELECT PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet ORDER BY PacketIDX"))
    End Sub

    <Fact>
    Public Sub DeletesAHolderAfterTwoQuestionsAndQueuesTheDeletes()
        form = CardHolders.Start("admin", "admin")
        EnterNewHolder("1001", "Ann Lee", "12345678")
        Click(form.btPersonSaveNew)
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        messages.Clear()

        Click(form.btPersonDeleteNew)

        Assert.Equal({"Do you want to unregister the card holder from the controllers?", "Do you want to delete the card holders from the database too?"}, messages.Take(2).ToArray())
        Assert.Empty(Rows("SELECT PersonID FROM Data_Person"))
        Assert.Empty(Rows("SELECT PersonID FROM Data_Person_Cardholder"))
        Assert.Equal({"IDD0|1|12345678"}, Rows("SELECT PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet"))
    End Sub
End Class
