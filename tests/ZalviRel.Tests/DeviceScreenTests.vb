' The device screen's jobs, through the form as ZalviRel.exe creates it, on a database made from Database/Schema.sql.
Public Class DeviceScreenTests
    Implements IDisposable

    Private ReadOnly messages As New DeviceScreen.MessageBoxes
    Private form As Global.ZalviRel.DNXInfoSetup

    Public Sub New()
        DeviceScreen.NewDatabase(DeviceScreen.Controller)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing AndAlso Not form.IsDisposed Then
            form.Close()
            form.Dispose()
        End If
        messages.Dispose()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsAndListsTheDevices()
        form = DeviceScreen.Start("admin", "admin")

        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
        Assert.Equal("Device Information Management", form.lbSetupTitle.Text)
        Assert.Equal({"Lobby"}, form.tvwDeviceList.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.Equal("Controller | VC4 | 10.197.15.2", form.tvwDeviceList.Nodes(0).Nodes(0).Text)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub StartsWithTheLoginDialogWithoutArguments()
        DeviceScreen.LogInWhenAsked("admin", "admin")
        form = DeviceScreen.Start()

        Assert.Equal("admin", Common.gLoginID)
        Assert.Single(form.tvwDeviceList.Nodes)
    End Sub

    ' Fills in a new controller of this type: name, network and an 8-character password.
    Private Sub EnterNewController(ByVal type As String, ByVal name As String)
        Click(form.btCoNew)
        form.cbeCoBoardType.Text = type
        form.teCoBoardName.Text = name
        form.teCoIP.Text = "10.197.15.3"
        form.teCoSubnet.Text = "255.255.255.0"
        form.teCoGateway.Text = "10.197.15.1"
        form.teCoMACAddress.Text = "02-00-00-00-00-02"
        form.teCoPort.Text = "2005"
        form.teCoWebPort.Text = "80"
        form.teCoPassword.Text = "12345678"
    End Sub

    <Fact>
    Public Sub SavesANewControllerWithItsDoorsReadersInputsOutputsAndBoardsThenEditsAndDeletesIt()
        form = DeviceScreen.Start("admin", "admin")

        ' A password that is not 8 characters long is marked, and nothing is saved.
        EnterNewController("VC4", "Annex")
        form.teCoPassword.Text = "1234"
        Click(form.btCoSave)
        Assert.Equal("The password must be 8 characters long.", form.ErrorProvider.GetError(form.teCoPassword))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM System_Device"))

        form.teCoPassword.Text = "12345678"
        form.clbCoExpBoard.Items(0).CheckState = CheckState.Checked
        form.clbCoExpBoard.Items(2).CheckState = CheckState.Checked
        Click(form.btCoSave)
        Assert.Equal({"The data has been saved."}, messages.ToArray())
        Assert.Equal({"002|VC4|1010|12345678"}, Rows("SELECT DeviceID, DeviceType, ExpansionBoardUse, DevicePassword FROM System_Device WHERE DeviceName = N'Annex'"))
        Assert.Equal("4", Scalar("SELECT COUNT(*) FROM System_Device_Door WHERE DeviceID = N'002'"))
        Assert.Equal({"0|0|1|1", "0|1|2|0", "1|0|4|1", "1|1|8|0"}, Rows("SELECT ExpBoardType, ExpBoardIndex, ExpBoardAddress, ExpBoardEnable FROM System_Device_ExpBoard WHERE DeviceID = N'002' ORDER BY ExpBoardType, ExpBoardIndex"))

        ' The tree shows the controller's doors, readers, inputs, outputs and the boards in use.
        Dim annex As TreeNode = form.tvwDeviceList.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Annex")
        Assert.Equal({"Controller | VC4 | 10.197.15.3", "Expansion Board | AE16 | 0", "Expansion Board | RE16 | 0"}, annex.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.Equal({4, 4, 8, 4}, annex.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes.Count).ToArray())
        Assert.Equal(20, annex.Nodes(1).Nodes(0).Nodes.Count)

        ' Edited: the same row is updated.
        DeviceScreen.Pick(form, "Annex")
        form.teCoBoardName.Text = "Annex West"
        Click(form.btCoSave)
        Assert.Equal({"002|Annex West"}, Rows("SELECT DeviceID, DeviceName FROM System_Device WHERE DeviceID = N'002'"))

        ' Deleted after the question: its rows go, the global ID row too.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Global_ID (SystemWorkID, DeviceID, DeviceGlobalID) VALUES (N'1', N'002', N'2')")
        DeviceScreen.Pick(form, "Annex West")
        Click(form.btCoDelete)
        Assert.Equal("Do you want to delete it?", messages(messages.Count - 2))
        Assert.Equal({"001"}, Rows("SELECT DeviceID FROM System_Device"))
        For Each table As String In {"System_Device_Door", "System_Device_Reader", "System_Device_Input", "System_Device_Output", "System_Device_ExpBoard", "System_Device_Input_Exp", "System_Device_Output_Exp", "System_Device_Global_ID"}
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM " & table & " WHERE DeviceID = N'002'"))
        Next
        Assert.Equal({"Lobby"}, form.tvwDeviceList.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
    End Sub
End Class
