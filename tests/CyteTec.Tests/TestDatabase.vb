' Test helper: a fresh database of the tests' own, made from Database/Schema.sql by the SQL Server stand-in's
' sqlcmd (bin/SqlServer.exe).
Public Module TestDatabase

    Public Sub Create(ByVal strSchemaFile As String)
        Dim strBin As String = IO.Path.GetDirectoryName(GetType(TestDatabase).Assembly.Location)
        SqlCmd(strBin, "-Q ""DROP DATABASE " & Common.gDatabaseName & """")
        Assert.Equal(0, SqlCmd(strBin, "-i """ & strSchemaFile & """"))
    End Sub

    Private Function SqlCmd(ByVal strBin As String, ByVal strArguments As String) As Integer
        Dim psi As New ProcessStartInfo("mono", """" & strBin & "/SqlServer.exe"" -S localhost -d " & Common.gDatabaseName & " " & strArguments)
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

End Module
