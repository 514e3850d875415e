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
End Class
