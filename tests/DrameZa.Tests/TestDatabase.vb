' Test helper: the tests' own database, made fresh from Database/Schema.sql through the SQL Server stand-in, and
' the statements the tests run on it (on the program's connection).
Friend Module TestDatabase

    Friend Const Name As String = "DrameZaTests"

    Friend Sub Create()
        CyteTecon.DatabaseHelper.DisconnectDatabase()
        SqlCmd("-Q ""DROP DATABASE " & Name & """")
        SqlCmd("-i ../Database/Schema.sql")
    End Sub

    ' Runs the stand-in's sqlcmd on the tests' database, as one loads the schema by hand.
    Private Sub SqlCmd(ByVal arguments As String)
        Dim psi As New ProcessStartInfo("mono", "SqlServer.exe -S localhost -d " & Name & " " & arguments)
        psi.WorkingDirectory = MainWindow.OutputFolder()
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    Friend Sub Run(ByVal sql As String)
        Dim cmd As New OleDb.OleDbCommand(sql, CyteTecon.DatabaseHelper.gDatabaseConnection)
        cmd.ExecuteNonQuery()
    End Sub

    Friend Function Rows(ByVal sql As String) As String()()
        Dim dt As New DataTable
        Dim da As New OleDb.OleDbDataAdapter(sql, CyteTecon.DatabaseHelper.gDatabaseConnection)
        da.Fill(dt)
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray.Select(Function(v) v.ToString()).ToArray()).ToArray()
    End Function

End Module
