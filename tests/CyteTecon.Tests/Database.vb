' Test helper: a fresh database made from Database/Schema.sql through the SQL Server stand-in.
Public Module Database

    Public Sub Create(ByVal strSchemaFile As String)
        Throw New NotImplementedException("waiting for the SQL Server stand-in's runner")
    End Sub

End Module
