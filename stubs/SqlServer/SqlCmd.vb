' Stand-in for sqlcmd: runs a .sql file (or a query) on a database of the local server of this assembly.
Namespace SqlServer

    ''' <summary>
    ''' SqlServer.exe -S server -d database -i file.sql [-i ...] | -Q "query" [-U login -P password -E -b]
    ''' The script's batches (split at GO) run into data/&lt;database&gt;.db beside the programs; that file is made
    ''' when it doesn't exist yet. -Q prints the rows of a query, tab-separated.
    ''' </summary>
    Public Module SqlCmd

        Public Function Main(ByVal args As String()) As Integer
            Dim server As String = "localhost"
            Dim database As String = "master"
            Dim inputs As New List(Of String)
            Dim query As String = Nothing
            Dim i As Integer = 0
            While i < args.Length
                Dim a As String = args(i)
                Dim v As String = If(i + 1 < args.Length, args(i + 1), "")
                Select Case a
                    Case "-S" : server = v : i += 1
                    Case "-d" : database = v : i += 1
                    Case "-i" : inputs.Add(v) : i += 1
                    Case "-Q", "-q" : query = v : i += 1
                    Case "-U", "-P" : i += 1
                    Case "-E", "-b"
                    Case Else
                        Console.Error.WriteLine("Sqlcmd: '" & a & "': Unexpected argument.")
                        Console.Error.WriteLine("usage: SqlServer.exe -S server -d database -i file.sql | -Q ""query""")
                        Return 1
                End Select
                i += 1
            End While
            If Not SqlServer.Database.IsLocal(server) Then
                Console.Error.WriteLine("Sqlcmd: Error: Named Pipes Provider: Could not open a connection to SQL Server '" & server & "' (only this machine's server is here).")
                Return 1
            End If
            Dim failed As Integer = 0
            For Each file_ As String In inputs
                If Not File.Exists(file_) Then
                    Console.Error.WriteLine("Sqlcmd: '" & file_ & "': Invalid filename.")
                    Return 1
                End If
            Next
            For Each file_ As String In inputs
                failed += SqlServer.Database.RunScript(database, File.ReadAllText(file_), Console.Error)
            Next
            If query IsNot Nothing AndAlso Not SqlServer.Database.Exists(database) Then
                ' CREATE DATABASE, DROP DATABASE and the like need no database
                failed += SqlServer.Database.RunScript(database, query, Console.Error)
            ElseIf query IsNot Nothing Then
                Try
                    Using connection As New System.Data.SqlClient.SqlConnection("Data Source=" & server & ";Initial Catalog=" & database)
                        connection.Open()
                        Using reader As DbDataReader = New System.Data.SqlClient.SqlCommand(query, connection).ExecuteReader()
                            Do
                                If reader.FieldCount > 0 Then
                                    Console.WriteLine(String.Join(vbTab, Enumerable.Range(0, reader.FieldCount).Select(Function(c) reader.GetName(c))))
                                    While reader.Read()
                                        Console.WriteLine(String.Join(vbTab, Enumerable.Range(0, reader.FieldCount).Select(Function(c) Convert.ToString(reader.GetValue(c), CultureInfo.InvariantCulture))))
                                    End While
                                End If
                            Loop While reader.NextResult()
                            If reader.RecordsAffected >= 0 Then Console.WriteLine("(" & reader.RecordsAffected & " rows affected)")
                        End Using
                    End Using
                Catch ex As Exception
                    Console.Error.WriteLine("Msg: " & ex.Message)
                    failed += 1
                End Try
            End If
            Return If(failed = 0, 0, 1)
        End Function

    End Module

End Namespace
