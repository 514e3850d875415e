' Test helper: a fresh database made from Database/Schema.sql through the SQL Server stand-in.
Public Module Database

    Public Sub Create(ByVal strName As String)
        SqlServer.Database.Drop(strName)
        Dim failed As Integer = SqlServer.Database.RunScript(strName, IO.File.ReadAllText(Ui.OutputFolder() & "/../Database/Schema.sql"), Console.Error)
        Assert.Equal(0, failed)
    End Sub

End Module
