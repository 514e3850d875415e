Imports System.Net.Sockets
Imports Biometrics

' The biometric comm module's jobs, through the form as GalviVo.exe creates it, on a database with an access group
' (001) over reader 1 of controller 1 and its holders (1001 Ann Lee, card 12345678, PIN 1234, in that group), with
' the readers at 127.0.23.x.
Public Class CommModuleTests
    Implements IDisposable

    Private ReadOnly listeners As New List(Of TcpListener)
    Private form As Global.GalviVo.CyteTecModuleFormBioMetrics

    Public Sub New()
        CommModule.NewDatabase(
            "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, ReaderID, DoorID, TimescheduleID) VALUES (N'001', N'1', N'1', N'1', N'1', N'001')",
            "INSERT INTO Data_Person (PersonID, PersonLastName) VALUES (N'1001', N'Ann Lee')",
            "INSERT INTO Data_Person_Cardholder (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1) VALUES (N'1001', N'1', N'12345678', N'1', N'1234', N'001')")
        Reader.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CommModule.Close(form)
        For Each l As TcpListener In listeners
            l.Stop()
        Next
        Reader.Reset()
    End Sub

    ' A fingerprint reader of this model at 127.0.23.<n>, reader 1 of controller 1, answering; the reader.
    Private Function AddReader(ByVal model As String, ByVal n As Integer) As Reader
        Dim listener As TcpListener = Listen("127.0.23." & n)
        listeners.Add(listener)
        Insert("INSERT INTO System_Device_Reader_Fingerprint (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, FingerprintModel, FingerprintDeviceID, FingerprintIP, FingerprintPort)" &
            " VALUES (N'1', N'1', N'1', N'1', N'Reader " & n & "', N'" & model & "', N'" & n & "', N'127.0.23." & n & "', N'" & PortOf(listener) & "')")
        Return Reader.At("127.0.23." & n, PortOf(listener))
    End Function

    Private Shared Function Digits(ByVal value As String, ByVal count As Integer) As String
        Return String.Concat(Enumerable.Repeat(value, count))
    End Function

    <Fact>
    Public Sub StartsWithItsFourArgumentsShowingTheModelAndPolls()
        form = CommModule.Start("iCAM7000", "1", "127.0.23.9", "")

        Assert.Equal("Communication Module: iCAM7000 Series", form.lbTitle.Text)
        Assert.True(form.tmrPacket.Enabled)
        Assert.Equal("127.0.23.9", form.gDeviceIP)
    End Sub

    ' A holder without a BioStation row gets the default one and goes to the reader with its card; with its fingers
    ' stored, sent again, the reader holds them too.
    <Fact>
    Public Sub RegistersTheHolderOnTheBioStationReaderItsGroupCovers()
        Dim terminal As Reader = AddReader("BioStation", 1)
        form = CommModule.Start("BioStation", "1", "127.0.23.1", "")

        Queue("127.0.23.1", "IDRBS", "1001", "12345678", "Ann Lee", "1234", "Reg")
        Assert.Equal({"IDRBS|SC|OK0000"}, Results())
        Assert.Equal({"1001|12345678|1|False"}, Rows("SELECT PersonID, IDRF, EnrollNo, FingerprintUse1 FROM Data_Person_Fingerprint_BS"))
        Assert.Equal({"1|Ann Lee|1234|123:45678|0"}, terminal.Users.Values.Select(Function(u) u.ID & "|" & u.Name & "|" & u.Pin & "|" & u.Card & "|" & u.Templates.Count).ToArray())

        DatabaseHelper.cmdExcuteNonQuery("UPDATE Data_Person_Fingerprint_BS SET FingerprintUse1 = 1, FingerprintTemplateCheckSum1 = 384, FingerprintUse2 = 1, FingerprintTemplateCheckSum2 = 768, FingerprintTemplate = N'" & Digits("001", 768) & Digits("002", 768) & "'")
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        Queue("127.0.23.1", "IDRBS", "1001", "12345678", "Ann Lee", "1234", "Reg")
        Assert.Equal({"IDRBS|SC|OK0000"}, Results())
        Assert.Equal({1, 2}, terminal.Users("1").Templates.Values.Select(Function(t) CInt(t(0))).ToArray())
    End Sub

    ' A name longer than the reader's 33-byte name field goes to the reader cut to fit.
    <Fact>
    Public Sub RegistersAHolderWhoseNameIsLongerThanTheReadersNameField()
        Dim terminal As Reader = AddReader("BioStation", 1)
        form = CommModule.Start("BioStation", "1", "127.0.23.1", "")

        Queue("127.0.23.1", "IDRBS", "1001", "12345678", "Ann Elizabeth Lee-Montgomery Smith", "1234", "Reg")
        Assert.Equal({"IDRBS|SC|OK0000"}, Results())
        Assert.Equal({"Ann Elizabeth Lee-Montgomery Smit"}, terminal.Users.Values.Select(Function(u) u.Name).ToArray())
    End Sub

    ' The holder's enroll number removed from the reader; a second removal, of a user the reader lacks, is no failure.
    <Fact>
    Public Sub UnregistersTheHolderFromTheBioStationReader()
        Dim terminal As Reader = AddReader("BioStation", 1)
        Insert("INSERT INTO Data_Person_Fingerprint_BS (PersonID, IDRF, EnrollNo, Password, FingerprintUse1, FingerprintUse2) VALUES (N'1001', N'12345678', 7, N'1234', 0, 0)")
        terminal.User("7").Name = "Ann Lee"
        terminal.User("8").Name = "Other"
        form = CommModule.Start("BioStation", "1", "127.0.23.1", "")

        Queue("127.0.23.1", "IDDBS", "1001", "", "", "", "Unreg")
        Assert.Equal({"IDDBS|SC|OK0000"}, Results())
        Assert.Equal({"8"}, terminal.Users.Keys.ToArray())

        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        Queue("127.0.23.1", "IDDBS", "1001", "", "", "", "Unreg")
        Assert.Equal({"IDDBS|SC|OK0000"}, Results())
    End Sub

    ' A reader that takes no connection is named with its message; once it answers, a holder whose card is neither 8
    ' nor 10 digits long is refused there and not enrolled.
    <Fact>
    Public Sub NamesAReaderThatDoesNotAnswerAndRefusesACardOfAnotherLength()
        Dim terminal As Reader = AddReader("BioStation", 1)
        listeners(0).Stop()
        Insert("INSERT INTO Data_Person (PersonID, PersonLastName) VALUES (N'1002', N'Bo Kim')")
        Insert("INSERT INTO Data_Person_Cardholder (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1) VALUES (N'1002', N'1', N'123456', N'1', N'', N'001')")
        form = CommModule.Start("BioStation", "1", "127.0.23.1", "")

        Queue("127.0.23.1", "IDRBS", "1001", "12345678", "Ann Lee", "1234", "Reg")
        Assert.Equal({"IDRBS|SE|Reader 1 - The reader does not answer."}, Results())

        listeners.Add(Listen("127.0.23.1", terminal.Port))
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        Queue("127.0.23.1", "IDRBS", "1002", "123456", "Bo Kim", "", "Reg")
        Assert.Equal({"IDRBS|SE|Reader 1: Bo Kim: The reader refused the request."}, Results())
        Assert.Empty(terminal.Users)
    End Sub

    ' At one address a TSG reader and an iris reader: the holder registered on both through the card-holder program's
    ' classes (the TSG reader with its name and employee ID, the iris reader with its card and both irises), then
    ' deleted from both.
    <Fact>
    Public Sub RegistersAndUnregistersTheHolderOnTheTsgAndIrisReadersAtItsAddress()
        Dim tsg As Reader = AddReader("TSG Fingerprint 1", 1)
        Dim irisListener As TcpListener = Listen("127.0.23.1")
        listeners.Add(irisListener)
        iCAM70003SDKCLib.iCAM70003SDKC.ServerPort = PortOf(irisListener)
        Dim iris As Reader = Reader.At("127.0.23.1", PortOf(irisListener))
        Insert("INSERT INTO System_Device_Reader_Iris (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, IrisModel, IrisIP, IrisSecurityID, IrisUserID, IrisPassword) VALUES (N'1', N'1', N'1', N'1', N'Iris 1', N'iCAM7000', N'127.0.23.1', N'1', N'admin', N'admin')")
        Insert("INSERT INTO Data_Person_Iris (PersonID, IDRF, IrisUse, IrisEnrollType, IrisWhichEye, IrisRightEyeCode, IrisLeftEyeCode) VALUES (N'1001', N'12345678', N'1', 1, 3, N'" & Digits("001", 512) & "', N'" & Digits("002", 512) & "')")
        form = CommModule.Start("TSG Fingerprint 1", "1", "127.0.23.1", "")

        Queue("127.0.23.1", "IDRTSG", "1001", "12345678", "Ann Lee", "1234", "Reg")
        Queue("127.0.23.1", "IDRIRID", "1001", "12345678", "Ann Lee", "", "Reg")
        Assert.Equal({"IDRTSG|SC|OK0000", "IDRIRID|SC|OK0000"}, Results())
        Assert.Equal({"1|Ann Lee|1001"}, tsg.Users.Values.Select(Function(u) u.ID & "|" & u.Name & "|" & u.EmployeeID).ToArray())
        Assert.Equal({"12345678|12345678|1|2"}, iris.Users.Values.Select(Function(u) u.ID & "|" & u.Card & "|" & String.Join("|", u.Templates.Keys)).ToArray())

        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        Queue("127.0.23.1", "IDDTSG", "1001", "", "", "", "Unreg")
        Queue("127.0.23.1", "IDDIRID", "1001", "12345678", "Ann Lee", "", "Unreg")
        Assert.Equal({"IDDTSG|SC|OK0000", "IDDIRID|SC|OK0000"}, Results())
        Assert.Empty(tsg.Users)
        Assert.Empty(iris.Users)
    End Sub

    ' The TSG and iris readers at the address take no connection: each row is an error naming its reader.
    <Fact>
    Public Sub NamesTheTsgAndIrisReadersThatDoNotAnswer()
        AddReader("TSG Fingerprint 1", 1)
        listeners(0).Stop()
        Dim irisListener As TcpListener = Listen("127.0.23.1")
        iCAM70003SDKCLib.iCAM70003SDKC.ServerPort = PortOf(irisListener)
        irisListener.Stop()
        Insert("INSERT INTO System_Device_Reader_Iris (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, IrisModel, IrisIP, IrisSecurityID, IrisUserID, IrisPassword) VALUES (N'1', N'1', N'1', N'1', N'Iris 1', N'iCAM7000', N'127.0.23.1', N'1', N'admin', N'admin')")
        Insert("INSERT INTO Data_Person_Iris (PersonID, IDRF, IrisUse, IrisEnrollType, IrisWhichEye, IrisRightEyeCode, IrisLeftEyeCode) VALUES (N'1001', N'12345678', N'1', 1, 3, N'" & Digits("001", 512) & "', N'" & Digits("002", 512) & "')")
        form = CommModule.Start("TSG Fingerprint 1", "1", "127.0.23.1", "")

        Queue("127.0.23.1", "IDRTSG", "1001", "12345678", "Ann Lee", "1234", "Reg")
        Queue("127.0.23.1", "IDRIRID", "1001", "12345678", "Ann Lee", "", "Reg")
        Assert.Equal({"IDRTSG|SE|Reader 1 - The reader does not answer.", "IDRIRID|SE|Iris 1 - The reader does not answer."}, Results())
    End Sub

End Class
