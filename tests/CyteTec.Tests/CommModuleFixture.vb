Imports CyteTec

' Test fixture: the controller stand-in in a network namespace of its own, a database of the tests' own made
' from Database/Schema.sql, one controller in System_Device, and the comm module connected to it as its start
' connects it.
Public Class CommModuleFixture
    Implements IDisposable

    Public Const NAME As String = "cytetec"
    Public Const IP As String = "10.197.6.2"
    Public Const MAC As String = "00-1E-06-00-00-06"
    Public ReadOnly Root As String = IO.Path.GetFullPath(TestDatabase.OutputFolder() & "/..")
    Public ReadOnly Form As CyteTecModuleForm

    Public Sub New()
        Script("down", NAME)
        Script("up", NAME, "--net", "10.197.6", "--", "--port3", "5000", "--mac", MAC, "--sw", "1040")

        ' The settings as the module's start has them from Setup.xml, on a database of the tests' own.
        Common.gDatabaseServer = "localhost"
        Common.gDatabaseName = "CyteTecTests"
        TestDatabase.Create(Root & "/Database/Schema.sql")
        DatabaseHelper.ConnectDatabase()
        Seed("System_Device", "SystemWorkID=1", "DeviceID=1", "DeviceName=Controller 1", "DeviceIP=" & IP, "DevicePort=5000", "DeviceType=VC4", "DeviceEventOverwrite=1", "DeviceGlobalID=1")
        Execute("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, DeviceName, DeviceIP, DeviceType, ConnectionStatus, CommunicationStatus, CommActivated) VALUES ('1', '1', 'Controller 1', '" & IP & "', 'VC4', '0', '0', '0')")

        Seed("Data_Person", "PersonID=P1", "PersonLastName=Kim", "CompanyName=ACME")
        Seed("Data_Person_Cardholder", "PersonID=P1", "IDIndex=1", "IDRF=12345678", "IDPassword=1234", "IDAccessRightID1=3", "IDAccessRightID2=", "IDAccessRightID3=", "IDAccessRightID4=",
             "IDAccessRightID5=", "IDAccessRightID6=", "IDAccessRightID7=", "IDAccessRightID8=", "IDAccessRightID9=", "IDAccessRightID10=")

        ' The module's arguments: IP, port, SystemWorkID, DeviceID, device type.
        modAsyncClientSocket.gIP = IP
        modAsyncClientSocket.gPort = "5000"
        modAsyncClientSocket.gSystemWorkID = "1"
        modAsyncClientSocket.gDeviceID = "1"
        modAsyncClientSocket.gDeviceType = "CD4X"
        Form = New CyteTecModuleForm
        Form.StartCommunication()
        Connect()
    End Sub

    ''' <summary>
    ''' Runs the module's connection step until it is connected (and has read GNI0 over TCP).
    ''' </summary>
    Public Sub Connect()
        WaitFor(Function()
                    Form.CheckConnection()
                    Return modAsyncClientSocket.socketConnection
                End Function)
        Form.CheckConnection()
    End Sub

    ''' <summary>
    ''' A control line for the controller (see stubs/Controller/Program.vb), e.g. "card 12345678".
    ''' </summary>
    Public Sub Control(ByVal strLine As String)
        Using fs As New IO.FileStream("/tmp/controller-" & NAME & "/control", IO.FileMode.Open, IO.FileAccess.Write)
            Dim b As Byte() = Text.Encoding.ASCII.GetBytes(strLine & vbLf)
            fs.Write(b, 0, b.Length)
        End Using
    End Sub

    ''' <summary>
    ''' The commands the controller received, as its log lines "COMMAND count=.. size=.. data=HEX".
    ''' </summary>
    Public Function Received(ByVal strCommand As String) As String()
        Dim lines As String() = IO.File.ReadAllLines("/tmp/controller-" & NAME & "/controller.log")
        Return lines.Where(Function(l) l.Contains(" > " & strCommand & " ")).Select(Function(l) l.Substring(l.IndexOf(" > ") + 3)).ToArray()
    End Function

    Public Shared Sub Execute(ByVal strSql As String)
        Using cmd As New OleDbCommand(strSql, DatabaseHelper.gDatabaseConnection)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Function Value(ByVal strSql As String) As String
        Using cmd As New OleDbCommand(strSql, DatabaseHelper.gDatabaseConnection)
            Return If(cmd.ExecuteScalar(), "").ToString
        End Using
    End Function

    ''' <summary>
    ''' Inserts a row: the given "Column=value" pairs, "0" in every other column.
    ''' </summary>
    Public Shared Sub Seed(ByVal strTable As String, ByVal ParamArray strPairs As String())
        Dim dt As New DataTable
        Using da As New OleDbDataAdapter("SELECT * FROM " & strTable & " WHERE 1 = 0", DatabaseHelper.gDatabaseConnection)
            da.Fill(dt)
        End Using
        Dim values As New Dictionary(Of String, String)
        For Each c As DataColumn In dt.Columns
            If Not c.AutoIncrement AndAlso c.ColumnName <> "PacketIDX" AndAlso c.ColumnName <> "LogIDX" Then values(c.ColumnName) = "0"
        Next
        For Each p As String In strPairs
            values(p.Substring(0, p.IndexOf("="c))) = p.Substring(p.IndexOf("="c) + 1)
        Next
        Using cmd As New OleDbCommand("INSERT INTO " & strTable & " (" & String.Join(", ", values.Keys) & ") VALUES (" & String.Join(", ", values.Keys.Select(Function(k) "?")) & ")", DatabaseHelper.gDatabaseConnection)
            For Each k As String In values.Keys
                cmd.Parameters.AddWithValue("@" & k, values(k))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal intSeconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(intSeconds)
        While Not condition()
            If Now > until Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        End While
    End Sub

    Private Sub Script(ByVal ParamArray args As String())
        Dim psi As New ProcessStartInfo("bash", """" & Root & "/stubs/Controller/netns.sh"" " & String.Join(" ", args))
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        modAsyncClientSocket.Disconnect()
        DatabaseHelper.DisconnectDatabase()
        Script("down", NAME)
    End Sub

End Class
