' Part of the SQL Server stand-in: the server on this machine, one SQLite file per database under data/ beside the programs.
Imports System.Text.RegularExpressions

Namespace SqlServer

    ''' <summary>
    ''' The databases of the local server: data/&lt;name&gt;.db in the folder of the programs. Runs statements
    ''' (T-SQL, translated) and scripts on them.
    ''' </summary>
    Public NotInheritable Class Database

        Private Shared ReadOnly Columns As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        Private Shared registered As Boolean

        Private Sub New()
        End Sub

        ''' <summary>The folder of the database files: data/ beside the programs.</summary>
        Public Shared ReadOnly Property DataFolder As String
            Get
                Dim folder As String
                Try
                    folder = Path.GetDirectoryName(New Uri(GetType(Database).Assembly.CodeBase).LocalPath)
                Catch ex As Exception
                    folder = AppDomain.CurrentDomain.BaseDirectory
                End Try
                Return Path.Combine(folder, "data")
            End Get
        End Property

        Public Shared Function FilePath(ByVal name As String) As String
            Return Path.Combine(DataFolder, name & ".db")
        End Function

        Public Shared Function Exists(ByVal name As String) As Boolean
            Return File.Exists(FilePath(name))
        End Function

        Public Shared Function Names() As IEnumerable(Of String)
            If Not Directory.Exists(DataFolder) Then Return New String() {}
            Return Directory.GetFiles(DataFolder, "*.db").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n).ToArray()
        End Function

        ''' <summary>True when the server name (Data Source) is this machine: localhost, 127.0.0.1, (local), . or its name.</summary>
        Public Shared Function IsLocal(ByVal server As String) As Boolean
            Dim name As String = If(server, "").Trim()
            If name.StartsWith("tcp:", StringComparison.OrdinalIgnoreCase) Then name = name.Substring(4)
            Dim cut As Integer = name.IndexOfAny(New Char() {"\"c, ","c})
            If cut >= 0 Then name = name.Substring(0, cut)
            name = name.Trim()
            Return name = "" OrElse name = "." OrElse name.Equals("(local)", StringComparison.OrdinalIgnoreCase) OrElse
                name.Equals("localhost", StringComparison.OrdinalIgnoreCase) OrElse name = "127.0.0.1" OrElse name = "::1" OrElse
                name.Equals(Environment.MachineName, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>An open SQLite connection to the database; it must exist unless create is set.</summary>
        Friend Shared Function Open(ByVal name As String, ByVal create As Boolean) As SqliteConnection
            If Not registered Then
                For Each f As Type In {GetType(ConvertFunction), GetType(DateDiffFunction), GetType(DateAddFunction), GetType(LenFunction), GetType(LeftFunction), GetType(RightFunction)}
                    SqliteFunction.RegisterFunction(f)
                Next
                registered = True
            End If
            If String.IsNullOrEmpty(name) Then Throw New ArgumentException("No database (Initial Catalog) was named.")
            Dim file_ As String = FilePath(name)
            If Not File.Exists(file_) Then
                If Not create Then Throw New IOException("Cannot open database """ & name & """ requested by the login. The login failed. (no file " & file_ & ")")
                Directory.CreateDirectory(DataFolder)
            End If
            Dim connection As New SqliteConnection("Data Source=" & file_ & ";Version=3;Default Timeout=30;Journal Mode=WAL")
            connection.Open()
            Using pragma As New SqliteCommand("PRAGMA busy_timeout=30000;", connection)
                pragma.ExecuteNonQuery()
            End Using
            Return connection
        End Function

        ''' <summary>A translator that knows the text columns of the database (for + on strings).</summary>
        Friend Shared Function TranslatorFor(ByVal connection As SqliteConnection) As Translator
            Dim tr As New Translator
            tr.DatabaseNames = AddressOf Names
            tr.IsTextColumn = Function(column)
                                  Dim map As Dictionary(Of String, String) = ColumnTypes(connection, False)
                                  If Not map.ContainsKey(column) Then map = ColumnTypes(connection, True)
                                  Return map.ContainsKey(column) AndAlso TypeOfDeclared(map(column)) Is GetType(String)
                              End Function
            Return tr
        End Function

        ''' <summary>Column name -> declared type over every table of the database (a text declaration wins).</summary>
        Private Shared Function ColumnTypes(ByVal connection As SqliteConnection, ByVal reload As Boolean) As Dictionary(Of String, String)
            SyncLock Columns
                Dim map As Dictionary(Of String, String) = Nothing
                If Not reload AndAlso Columns.TryGetValue(connection.ConnectionString, map) Then Return map
                map = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Dim tables As New List(Of String)
                Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table'", connection)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            tables.Add(r.GetString(0))
                        End While
                    End Using
                End Using
                For Each table As String In tables
                    Using cmd As New SqliteCommand("PRAGMA table_info(""" & table.Replace("""", """""") & """)", connection)
                        Using r As SqliteDataReader = cmd.ExecuteReader()
                            While r.Read()
                                Dim column As String = Convert.ToString(r.GetValue(1))
                                Dim declared As String = Convert.ToString(r.GetValue(2))
                                If Not map.ContainsKey(column) OrElse TypeOfDeclared(declared) Is GetType(String) Then map(column) = declared
                            End While
                        End Using
                    End Using
                Next
                Columns(connection.ConnectionString) = map
                Return map
            End SyncLock
        End Function

        ''' <summary>
        ''' Statements the server runs itself rather than SQLite: BACKUP DATABASE, CREATE/DROP DATABASE, USE, SET
        ''' options, PRINT. Returns True when the statement was one of them; database is the current database;
        ''' valueOf gives a parameter's value (BACKUP DATABASE @name TO DISK = @file).
        ''' </summary>
        Friend Shared Function RunServerStatement(ByVal statement As List(Of Token), ByRef database As String, Optional ByVal valueOf As Func(Of Token, Object) = Nothing) As Boolean
            If statement.Count = 0 Then Return True
            Dim first As Token = statement(0)
            If first.Is_("SET", "PRINT") Then Return True
            If first.Is_("USE") AndAlso statement.Count > 1 Then
                database = statement(1).Text
                Return True
            End If
            If first.Is_("CREATE", "DROP") AndAlso statement.Count > 2 AndAlso statement(1).Is_("DATABASE") Then
                Dim name As String = statement(2).Text
                If first.Is_("CREATE") Then
                    If Exists(name) Then Throw New IOException("Database '" & name & "' already exists.")
                    Open(name, True).Dispose()
                Else
                    Drop(name)
                End If
                Return True
            End If
            If first.Is_("BACKUP") AndAlso statement.Count > 2 AndAlso statement(1).Is_("DATABASE") Then
                ' BACKUP DATABASE name TO DISK = N'file' [WITH ...]: a copy of the database file
                Dim disk As Integer = statement.FindIndex(Function(k) k.Is_("DISK"))
                If disk < 0 OrElse disk + 2 >= statement.Count Then Throw New ArgumentException("BACKUP DATABASE needs TO DISK = 'file'.")
                Dim target As String = TextOf(statement(disk + 2), valueOf).Replace("\"c, "/"c)
                Backup(TextOf(statement(2), valueOf), target)
                Return True
            End If
            Return False
        End Function

        ' A name or string's text, or the value of the parameter that stands in its place.
        Private Shared Function TextOf(ByVal k As Token, ByVal valueOf As Func(Of Token, Object)) As String
            If k.Kind = TokenKind.Param AndAlso valueOf IsNot Nothing Then Return CStr(valueOf(k))
            Return k.Text.Trim("'"c).Replace("''", "'")
        End Function

        Public Shared Sub Backup(ByVal name As String, ByVal target As String)
            Dim folder As String = Path.GetDirectoryName(Path.GetFullPath(target))
            If Not Directory.Exists(folder) Then Throw New IOException("Cannot open backup device '" & target & "'. Operating system error 3 (The system cannot find the path specified.).")
            If File.Exists(target) Then File.Delete(target)
            Using connection As SqliteConnection = Open(name, False)
                Using cmd As New SqliteCommand("VACUUM INTO '" & target.Replace("'", "''") & "'", connection)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>Forgets the column types read for + on strings (after a table was made or changed).</summary>
        Friend Shared Sub Forget()
            SyncLock Columns
                Columns.Clear()
            End SyncLock
        End Sub

        Public Shared Sub Drop(ByVal name As String)
            SqliteConnection.ClearAllPools()
            For Each suffix As String In {"", "-wal", "-shm"}
                If File.Exists(FilePath(name) & suffix) Then File.Delete(FilePath(name) & suffix)
            Next
            SyncLock Columns
                Columns.Clear()
            End SyncLock
        End Sub

        ''' <summary>
        ''' Runs a T-SQL script into a database as sqlcmd does: batches split at GO, each statement translated and
        ''' run; an error is reported and the script goes on. The database is made when it doesn't exist yet.
        ''' Returns the number of failed statements.
        ''' </summary>
        Public Shared Function RunScript(ByVal name As String, ByVal script As String, ByVal errors As TextWriter) As Integer
            Dim failed As Integer = 0
            Dim current As String = name
            Dim connection As SqliteConnection = Nothing
            Dim connected As String = Nothing
            Try
                For Each batch As String In Regex.Split(script, "^\s*GO\s*(?:\d+\s*)?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    For Each statement As List(Of Token) In Translator.SplitStatements(Translator.Tokenize(batch))
                        Dim sql As String = Translator.Join(statement)
                        Try
                            If RunServerStatement(statement, current) Then Continue For
                            If connection Is Nothing OrElse Not String.Equals(connected, current, StringComparison.OrdinalIgnoreCase) Then
                                If connection IsNot Nothing Then connection.Dispose()
                                connection = Nothing
                                connection = Open(current, True)
                                connected = current
                            End If
                            sql = TranslatorFor(connection).Translate(statement)
                            Using cmd As New SqliteCommand(sql, connection)
                                cmd.ExecuteNonQuery()
                            End Using
                        Catch ex As Exception
                            failed += 1
                            errors.WriteLine("Msg: " & ex.Message.Replace(vbLf, " ") & vbLf & "  in: " & sql)
                        End Try
                    Next
                Next
            Finally
                If connection IsNot Nothing Then connection.Dispose()
                SyncLock Columns
                    Columns.Clear()
                End SyncLock
            End Try
            Return failed
        End Function

    End Class

End Namespace
