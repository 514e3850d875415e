Imports System.Net
Imports System.Net.Sockets
Imports Biometrics

' The fingerprint and iris enrolment jobs, through the forms the card-holder form opens, on a database with one
' controller, an access group (001) over its reader 1 and the readers of one model at this machine (127.0.14.x,
' a listener each), and one holder (1001, card 12345678, PIN 1234) in that group.
<Collection("ZenneVio")>
Public Class EnrolmentTests
    Implements IDisposable

    Private ReadOnly messages As New MessageBoxes
    Private ReadOnly listeners As New List(Of TcpListener)
    Private form As Global.ZenneVio.ZenneVio

    Public Sub New()
        CardHolders.NewDatabase(
            "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType, FirmwareVersion) VALUES (N'1', N'1', N'Controller 1', N'10.197.14.2', N'5000', N'VC4', N'02100')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'000', N'All Doors')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'001', N'Front')",
            "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, ReaderID, DoorID, TimescheduleID) VALUES (N'001', N'1', N'1', N'1', N'1', N'001')")
        Reader.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        messages.Dispose()
        CardHolders.Close(form)
        For Each l As TcpListener In listeners
            l.Stop()
        Next
        Reader.Reset()
    End Sub

    ' A reader of this model at 127.0.14.<n>, listening (or not), as reader n of controller 1; its address.
    Private Function AddReader(ByVal model As String, ByVal n As Integer, Optional ByVal listening As Boolean = True) As Reader
        Dim listener As New TcpListener(IPAddress.Parse("127.0.14." & n), 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        If listening Then listeners.Add(listener) Else listener.Stop()
        Insert("INSERT INTO System_Device_Reader_Fingerprint (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, FingerprintModel, FingerprintDeviceID, FingerprintIP, FingerprintPort)" &
            " VALUES (N'1', N'1', N'" & n & "', N'1', N'Reader " & n & "', N'" & model & "', N'" & n & "', N'127.0.14." & n & "', N'" & port & "')")
        Return Reader.At("127.0.14." & n, port)
    End Function

    Private Shared Sub Insert(ByVal sql As String)
        Assert.Equal(0, Global.SqlServer.Database.RunScript(CardHolders.DatabaseName, sql, Console.Error))
    End Sub

    ' Starts the program and saves the holder 1001 in group 001 on the "New" tab.
    Private Sub StartWithHolder()
        form = CardHolders.Start("admin", "admin")
        Click(form.btPersonNewNew)
        form.tbPersonIDNew.Text = "1001"
        form.tbPersonNameNew.Text = "Ann Lee"
        form.cbPersonCardType1New.SelectedIndex = 0
        form.tbPersonCardNo1New.Text = "12345678"
        form.tbPersonPassword1New.Text = "1234"
        form.cbAccessRight11New.Text = "Front"
        messages.Answers.Enqueue(DialogResult.No)
        Click(form.btPersonSaveNew)
        messages.Clear()
    End Sub

    ' A control of a form by its name (the designer's WithEvents fields are properties).
    Private Shared Function Control(ByVal f As Form, ByVal name As String) As Control
        Return CType(f.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f), Control)
    End Function

    Private Shared Function Bytes(ByVal value As Byte, ByVal count As Integer) As Byte()
        Return Enumerable.Repeat(value, count).ToArray()
    End Function

    ' The form the holder's fingerprint button opens for each family, with the holder's ID, name, card and enroll
    ' number, on the default row written for the holder.
    <Theory>
    <InlineData("TSG Fingerprint 1", "FingerprintManagementTSG", "SELECT PersonID, IDRF, EnrollNo FROM Data_Person_Fingerprint_TSG", "1001|12345678|1")>
    <InlineData("BioStation", "FingerprintManagementBioStation", "SELECT PersonID, IDRF, EnrollNo FROM Data_Person_Fingerprint_BS", "1001|12345678|1")>
    <InlineData("BioStation 2", "FingerprintManagementBioStation2", "SELECT PersonID, 12345678, userID FROM Data_Person_Fingerprint_BS2UserView", "1001|12345678|1")>
    <InlineData("UC Fingerprint", "FingerprintManagementUC", "SELECT PersonID, IDRF, EnrollNo FROM Data_Person_Fingerprint_UC", "1001|12345678|0000000001")>
    Public Sub TheFingerprintButtonOpensTheFormOfTheReadersModelOnTheHoldersDefaultRow(ByVal model As String, ByVal formName As String, ByVal defaultRow As String, ByVal expected As String)
        AddReader(model, 1)
        StartWithHolder()

        Click(form.btFingerMngmt1New)

        Dim opened As Form = Application.OpenForms.Cast(Of Form).First(Function(f) f.GetType().Name = formName AndAlso f.Visible)
        Assert.Equal({"1001", "Ann Lee", "12345678", expected.Split("|"c)(2)},
                     {"tbEmployeeID", "tbName", "tbCardNo", "tbEnrollNumber"}.Select(Function(name) Control(opened, name).Text).ToArray())
        Assert.Equal({expected}, Rows(defaultRow))
        Assert.Empty(messages)
    End Sub

    ' Four scans on the terminal (two of each finger) give the holder's templates and checksums.
    <Fact>
    Public Sub EnrolsOnTheBioStationTerminal()
        Dim terminal As Reader = AddReader("BioStation", 1)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim bs As Global.ZenneVio.FingerprintManagementBioStation = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation)()
        terminal.Present(Bytes(1, 384), Bytes(1, 384), Bytes(2, 384), Bytes(2, 384))

        Click(bs.btEnrollByBS)

        Assert.Equal("The fingerprints are enrolled.", messages.Last())
        Assert.Equal({"True|384|True|768|4608"}, Rows("SELECT FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2, FingerprintTemplateCheckSum2, LEN(FingerprintTemplate) FROM Data_Person_Fingerprint_BS"))
        Assert.Equal({True, True}, {bs.ceEnrFingerprint1.Checked, bs.ceEnrFingerprint2.Checked})
    End Sub

    ' A card and two fingers, twice each, scanned on the BioStation 2 terminal: the holder's user in the tables; it is
    ' then registered on the terminal (with its card and fingers) and deleted from it.
    <Fact>
    Public Sub EnrolsOnABioStation2TerminalThenRegistersAndDeletesTheHolderThere()
        Dim terminal As Reader = AddReader("BioStation 2", 1)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim bs2 As Global.ZenneVio.FingerprintManagementBioStation2 = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation2)()
        terminal.Present(Bytes(9, 32), Bytes(1, 384), Bytes(1, 384), Bytes(2, 384), Bytes(2, 384))

        Click(bs2.btEnrollByBS)
        Assert.Equal("The fingerprints are enrolled.", messages.Last())
        Assert.Equal({"1|1001|1|2"}, Rows("SELECT userID, PersonID, numCards, numFingers FROM Data_Person_Fingerprint_BS2UserView"))

        Click(bs2.btSetEnrollData)
        Assert.Equal("The data is sent to the readers.", messages.Last())
        Dim user As ReaderUser = terminal.Users("1")
        Assert.Equal({"Ann Lee", "12345678"}, {user.Name, user.Card})
        Assert.Equal({0, 1}, user.Templates.Keys.ToArray())

        Click(bs2.btDeleteEnrollData)
        Assert.Equal("The data is deleted from the readers.", messages.Last())
        Assert.Empty(terminal.Users)
    End Sub

    ' The BioMini dialog scans two fingers on the USB scanner: the holder's BioStation templates.
    <Fact>
    Public Sub EnrolsByTheUsbScanner()
        AddReader("BioStation", 1)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim bs As Global.ZenneVio.FingerprintManagementBioStation = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation)()
        EnrolTwoFingersByUsb(bs.btEnrollByUSB)

        Assert.Equal({"Place the first finger on the sensor.", "Place the second finger on the sensor.", "No error."}, messages.ToArray())
        Assert.Equal({"True|384|True|768|4608"}, Rows("SELECT FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2, FingerprintTemplateCheckSum2, LEN(FingerprintTemplate) FROM Data_Person_Fingerprint_BS"))
    End Sub

    ' A BioStation 2 holder's two fingers scanned on the USB scanner are the user's: the form shows both, and
    ' registering sends both to the terminal.
    <Fact>
    Public Sub EnrolsABioStation2HolderByTheUsbScannerThenRegistersBothFingers()
        Dim terminal As Reader = AddReader("BioStation 2", 1)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim bs2 As Global.ZenneVio.FingerprintManagementBioStation2 = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation2)()
        EnrolTwoFingersByUsb(bs2.btEnrollByUSB)
        Assert.Equal({True, True}, {bs2.ceEnrFingerprint1.Checked, bs2.ceEnrFingerprint2.Checked})
        Assert.Equal({"1|1001|2"}, Rows("SELECT userID, PersonID, numFingers FROM Data_Person_Fingerprint_BS2UserView"))

        Click(bs2.btSetEnrollData)
        Assert.Equal("The data is sent to the readers.", messages.Last())
        Assert.Equal({1, 2}, terminal.Users("1").Templates.Values.Select(Function(t) CInt(t(0))).ToArray())
    End Sub

    ' Two fingers on the USB scanner, enrolled through the BioMini dialog that the button opens.
    Private Sub EnrolTwoFingersByUsb(ByVal button As Control)
        Suprema.UFScanner.PresentFinger(Bytes(1, 384), 80)
        Suprema.UFScanner.PresentFinger(Bytes(2, 384), 80)
        WhenOpen(Of Global.ZenneVio.FingerprintManagementBioMini_Enroll)(Sub(dialog) Click(dialog.btnEnroll))
        Click(button)
    End Sub

    ' The outside enrolment program of the third TSG model reads the reader the form names and writes the finger's
    ' template, which the form stores.
    <Fact>
    Public Sub EnrolsThroughTheOutsideProgramOfTheTsgReaders()
        AddReader("TSG Fingerprint 3", 1)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim tsg As Global.ZenneVio.FingerprintManagementTSG = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementTSG)()
        Environment.SetEnvironmentVariable("FINGERPRINT_SCANS", Convert.ToBase64String(Bytes(7, 1416)))
        Try
            Click(tsg.btEnrollByUSB)
        Finally
            Environment.SetEnvironmentVariable("FINGERPRINT_SCANS", Nothing)
        End Try

        Assert.Equal({"The fingerprints are enrolled."}, messages.ToArray())
        Assert.Equal("1|1|127.0.14.1|", IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "LumidigmDeviceEnrollInfo.dat")).Substring(0, 15))
        Assert.Equal({"True|4248|007|False"}, Rows("SELECT FingerprintUse1, LEN(FingerTemplate1), SUBSTRING(FingerTemplate1, 1, 3), FingerprintUse2 FROM Data_Person_Fingerprint_TSG"))
    End Sub

    ' Get from the terminal: the holder's fingers there give its checksums; register queues the holder for the
    ' BioStation readers, delete queues its removal.
    <Fact>
    Public Sub GetsTheHolderFromTheTerminalAndQueuesItsRegistrationAndDeletion()
        Dim terminal As Reader = AddReader("BioStation", 1)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim bs As Global.ZenneVio.FingerprintManagementBioStation = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation)()
        terminal.User("1").Templates.Add(0, Bytes(3, 768))

        Click(bs.btGetEnrollData)
        Assert.Equal("The fingerprints are enrolled.", messages.Last())
        Assert.Equal({"True|1152|False"}, Rows("SELECT FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2 FROM Data_Person_Fingerprint_BS"))

        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        Click(bs.btSetEnrollData)
        Click(bs.btDeleteEnrollData)
        Assert.Equal({"IDRBS|127.0.14.1|1001|12345678|Reg", "IDDBS|127.0.14.1|1001||Unreg"}, Rows("SELECT PacketCommand, DestIPAddress, PacketData1, PacketData2, PacketData5 FROM Comm_Send_Packet ORDER BY PacketIDX"))
        Assert.NotNull(CardHolders.OpenForm(Of CommunicationStatus)())
    End Sub

    ' A user's card rewritten on the terminal from the form's card number: the first three digits are the custom ID,
    ' the last five the card ID, as registering splits them.
    <Fact>
    Public Sub UpdatesTheUsersCardOnTheBioStationTerminal()
        Dim terminal As Reader = AddReader("BioStation", 1)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim bs As Global.ZenneVio.FingerprintManagementBioStation = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation)()
        terminal.User("1")
        Assert.True(bs.ConnectDevice(terminal.IPAddress, CStr(terminal.Port), "1", "0"))
        bs.tbCardNo.Text = "12300010"

        bs.GetType().GetMethod("UpdateUserInfo", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(bs, {Nothing, EventArgs.Empty})

        Assert.Equal("123:10", terminal.Users("1").Card)
    End Sub

    ' The batch tab's fingerprint button asks for a search first; after one, its form sends the searched holders to the
    ' terminals and deletes all from them.
    <Fact>
    Public Sub SendsAndDeletesTheSearchedHoldersFromTheBatchTab()
        Dim terminal As Reader = AddReader("BioStation", 1)
        StartWithHolder()
        Click(form.btBatchFingerprint)
        Assert.Equal({"Choose a controller."}, messages.ToArray())
        Click(form.btBatchCHRSearch)
        Click(form.btBatchFingerprint)
        Dim bs As Global.ZenneVio.FingerprintManagementBioStation = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation)()
        Assert.False(bs.tbEmployeeID.Visible)

        Click(bs.btSetAllEnrollData)
        Assert.Equal("The data is sent to the readers.", messages.Last())
        Assert.Equal({"1|Ann Lee|123:45678"}, terminal.Users.Values.Select(Function(u) u.ID & "|" & u.Name & "|" & u.Card).ToArray())

        Click(bs.btDeleteAllEnrollData)
        Assert.Equal("The data is deleted from the readers.", messages.Last())
        Assert.Empty(terminal.Users)
    End Sub

    ' With a BioStation and a BioStation 2 reader in the holder's group, the batch tab opens the form of the last
    ' reader's model, BioStation 2, whose send to all readers puts the holder on its terminal.
    <Fact>
    Public Sub SendsTheSearchedHoldersToTheBioStation2TerminalsFromTheBatchTab()
        AddReader("BioStation", 1)
        Dim terminal As Reader = AddReader("BioStation 2", 2)
        Insert("INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, ReaderID, DoorID, TimescheduleID) VALUES (N'001', N'1', N'1', N'2', N'1', N'001')")
        StartWithHolder()
        Click(form.btBatchCHRSearch)
        Click(form.btBatchFingerprint)
        Dim bs2 As Global.ZenneVio.FingerprintManagementBioStation2 = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation2)()

        Click(bs2.btSetAllEnrollData)

        Assert.Equal("The data is sent to the readers.", messages.Last())
        Assert.Equal({"1|Ann Lee|12345678"}, terminal.Users.Values.Select(Function(u) u.ID & "|" & u.Name & "|" & u.Card).ToArray())
    End Sub

    ' The iris reader: the holder added with its card, both eyes enrolled (codes and images stored, code files
    ' written), the holder deleted; the batch sends the searched holders and deletes all.
    <Fact>
    Public Sub AddsEnrolsAndDeletesTheHolderOnTheIrisReader()
        Dim listener As New TcpListener(IPAddress.Parse("127.0.14.9"), 0)
        listener.Start()
        listeners.Add(listener)
        iCAM70003SDKCLib.iCAM70003SDKC.ServerPort = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim irisReader As Reader = Reader.At("127.0.14.9", iCAM70003SDKCLib.iCAM70003SDKC.ServerPort)
        Insert("INSERT INTO System_Device_Reader_Iris (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, IrisModel, IrisIP, IrisSecurityID, IrisUserID, IrisPassword) VALUES (N'1', N'1', N'1', N'1', N'Iris 1', N'iCAM7000', N'127.0.14.9', N'1', N'admin', N'admin')")
        StartWithHolder()
        Click(form.btIrisMngmt1New)
        Dim iris As Global.ZenneVio.IrisManagement = CardHolders.OpenForm(Of Global.ZenneVio.IrisManagement)()

        Click(iris.btnAddUser)
        Assert.Equal("The card holder is registered on the iris readers.", messages.Last())
        Assert.Equal({"12345678|Ann Lee|12345678"}, irisReader.Users.Values.Select(Function(u) u.ID & "|" & u.Name & "|" & u.Card).ToArray())

        irisReader.Present(Bytes(1, 512), Bytes(2, 512), Bytes(100, 640 * 480), Bytes(200, 640 * 480))
        Click(iris.btEnrollIris)
        Assert.Equal({"1|3|3|001|002|65|65"}, Rows("SELECT IrisUse, IrisWhichEye, IrisEnrollType, SUBSTRING(IrisRightEyeCode, 1, 3), SUBSTRING(IrisLeftEyeCode, 1, 3), IrisRightEyePer, IrisLeftEyePer FROM Data_Person_Iris"))
        Assert.Equal({"1|1"}, Rows("SELECT COUNT(IrisRightEyeImg), COUNT(IrisLeftEyeImg) FROM Data_Person_Iris"))
        Assert.True(IO.File.Exists(IO.Path.Combine(OutputFolder(), "IrisCode", "127.0.14.9", "12345678_LE.dat")))
        Assert.Equal({1, 2}, irisReader.Users("12345678").Templates.Keys.ToArray())

        Click(iris.btnDeleteUser)
        Assert.Equal("The card holder is deleted from the iris readers.", messages.Last())
        Assert.Empty(irisReader.Users)
        Click(iris.lkExit)

        Click(form.btBatchCHRSearch)
        Click(form.btBatchIris)
        Dim batch As Global.ZenneVio.IrisManagement = CardHolders.OpenForm(Of Global.ZenneVio.IrisManagement)()
        Click(batch.btSetAllEnrollData)
        Assert.Equal("The data is sent to the readers.", messages.Last())
        Assert.Equal({1, 2}, irisReader.Users("12345678").Templates.Keys.ToArray())
        Click(batch.btDeleteAllEnrollData)
        Assert.Equal("The data is deleted from the readers.", messages.Last())
        Assert.Empty(irisReader.Users)
    End Sub

    ' The holder's access group in the card's fourth slot: the holder is registered on the iris reader of that group.
    <Fact>
    Public Sub RegistersTheHolderOnTheIrisReaderOfTheGroupInTheFourthSlot()
        Dim listener As New TcpListener(IPAddress.Parse("127.0.14.9"), 0)
        listener.Start()
        listeners.Add(listener)
        iCAM70003SDKCLib.iCAM70003SDKC.ServerPort = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim irisReader As Reader = Reader.At("127.0.14.9", iCAM70003SDKCLib.iCAM70003SDKC.ServerPort)
        Insert("INSERT INTO System_Device_Reader_Iris (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, IrisModel, IrisIP, IrisSecurityID, IrisUserID, IrisPassword) VALUES (N'1', N'1', N'1', N'1', N'Iris 1', N'iCAM7000', N'127.0.14.9', N'1', N'admin', N'admin')")
        StartWithHolder()
        form.cbAccessRight11New.Text = "All Doors"
        form.cbAccessRight14New.Text = "Front"
        Click(form.btIrisMngmt1New)
        Dim iris As Global.ZenneVio.IrisManagement = CardHolders.OpenForm(Of Global.ZenneVio.IrisManagement)()

        Click(iris.btnAddUser)

        Assert.Equal("The card holder is registered on the iris readers.", messages.Last())
        Assert.Equal({"12345678"}, irisReader.Users.Keys.ToArray())
    End Sub

    ' The UC form queues the holder's registration for the UC terminal of its group and its deletion for every UC
    ' terminal, for the UC comm server, and follows them in the UC status window.
    <Fact>
    Public Sub QueuesTheHoldersRegistrationAndDeletionForTheUcTerminals()
        AddReader("UC Fingerprint", 1)
        AddReader("UC Fingerprint", 2)
        StartWithHolder()
        Click(form.btFingerMngmt1New)
        Dim uc As Global.ZenneVio.FingerprintManagementUC = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementUC)()
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet_Fingerprint_UC")

        Click(uc.btSetEnrollData)
        Click(uc.btDeleteEnrollData)

        Assert.Equal({"1|REG|1001|0000000001", "1|UREG|1001|0000000001", "2|UREG|1001|0000000001"}, Rows("SELECT TerminalID, PacketCommand, PacketData1, PacketData2 FROM Comm_Send_Packet_Fingerprint_UC WHERE PacketStatus = 'SW' ORDER BY PacketIDX"))
        Assert.Equal({"RSTART"}, Rows("SELECT CommCommand FROM Comm_Control_Fingerprint_UC"))
        Assert.Equal(3, CType(Application.OpenForms.OfType(Of CommunicationStatus_Fingerprint_UC)().Last().Controls.Find("grdStatus", True)(0), DataGridView).Rows.Count)
    End Sub

    ' A reader that takes no connection: the holder's send shows it, the reader holds nothing.
    <Fact>
    Public Sub AReaderThatDoesNotAnswerIsNamed()
        Dim terminal As Reader = AddReader("BioStation", 1, listening:=False)
        StartWithHolder()
        Click(form.btBatchCHRSearch)
        Click(form.btBatchFingerprint)
        Dim bs As Global.ZenneVio.FingerprintManagementBioStation = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementBioStation)()

        Click(bs.btSetAllEnrollData)

        Assert.Contains("The reader does not answer." & vbCr & vbCr & "Reader 1", messages)
        Assert.Empty(terminal.Users)
    End Sub

    ' The TSG batch wipe names the reader that does not answer and goes on to the next, which it empties.
    <Fact>
    Public Sub TheTsgBatchWipeNamesTheReaderThatDoesNotAnswerAndEmptiesTheOthers()
        AddReader("TSG Fingerprint 1", 1, listening:=False)
        Dim terminal As Reader = AddReader("TSG Fingerprint 1", 2)
        terminal.User("1")
        StartWithHolder()
        Click(form.btBatchCHRSearch)
        Click(form.btBatchFingerprint)
        Dim tsg As Global.ZenneVio.FingerprintManagementTSG = CardHolders.OpenForm(Of Global.ZenneVio.FingerprintManagementTSG)()
        messages.Clear()

        Click(tsg.btDeleteAllEnrollData)

        Assert.Equal({"Do you want to delete all fingerprint data from the readers?", "The reader does not answer." & vbCr & vbCr & "Reader 1", "The data is deleted from the readers."}, messages.ToArray())
        Assert.Empty(terminal.Users)
    End Sub

    ' Exit closes each form.
    <Fact>
    Public Sub ExitClosesTheEnrolmentForms()
        AddReader("BioStation", 1)
        StartWithHolder()
        For Each f As Form In {New Global.ZenneVio.FingerprintManagementTSG, New Global.ZenneVio.FingerprintManagementBioStation, New Global.ZenneVio.FingerprintManagementBioStation2, New Global.ZenneVio.FingerprintManagementUC, New Global.ZenneVio.IrisManagement}
            f.Show()
            Click(Control(f, "lkExit"))
            Assert.True(f.IsDisposed OrElse Not f.Visible, f.GetType().Name)
        Next
    End Sub

End Class
