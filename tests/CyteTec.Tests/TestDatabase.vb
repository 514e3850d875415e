' Test helper: a fresh database of the tests' own, made from Database/Schema.sql by the SQL Server stand-in's
' sqlcmd (bin/SqlServer.exe).
Public Module TestDatabase

    ''' <summary>
    ''' The shared output folder (bin/), where the tests are built beside the programs.
    ''' </summary>
    Public Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(TestDatabase).Assembly.CodeBase).LocalPath)
    End Function

    Public Sub Create(ByVal strSchemaFile As String)
        SqlCmd("-Q ""DROP DATABASE " & Common.gDatabaseName & """")
        Assert.Equal("", SqlCmd("-i """ & strSchemaFile & """"))
    End Sub

    ''' <summary>
    ''' Runs sqlcmd on the tests' database; its error output when it fails.
    ''' </summary>
    Private Function SqlCmd(ByVal strArguments As String) As String
        Dim psi As New ProcessStartInfo("mono", """" & OutputFolder() & "/SqlServer.exe"" -S localhost -d " & Common.gDatabaseName & " " & strArguments)
        psi.UseShellExecute = False
        psi.RedirectStandardError = True
        Using p As Process = Process.Start(psi)
            Dim strError As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            Return If(p.ExitCode = 0, "", strError)
        End Using
    End Function

End Module
