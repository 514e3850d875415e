' Part of the SQL Server stand-in: what the OleDb and SqlClient classes share (connection, command, reader, parameters, transaction).
Imports System.Collections.ObjectModel

Namespace SqlServer

    ''' <summary>A connection to a database of the local server, from a SQL Server connection string.</summary>
    Public MustInherit Class ServerConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _database As String = ""
        Private _server As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Sqlite As SqliteConnection
        Friend Pending As SqliteTransaction

        ''' <summary>The provider's exception for a failure.</summary>
        Friend MustOverride Function Failure(ByVal message As String, ByVal inner As Exception) As Exception

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                If _state <> ConnectionState.Closed Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property while the connection (state=Open) is open.")
                _connectionString = If(value, "")
                ' DbConnectionStringBuilder takes any keyword, so an unknown or misspelt one is
                ' accepted and ignored here, while SqlConnection throws an ArgumentException for a
                ' keyword it does not support.
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = _connectionString
                _database = FirstValue(builder, "Initial Catalog", "Database")
                _server = FirstValue(builder, "Data Source", "Server", "Address", "Addr", "Network Address")
            End Set
        End Property

        Private Shared Function FirstValue(ByVal builder As DbConnectionStringBuilder, ByVal ParamArray keys As String()) As String
            For Each key As String In keys
                Dim v As Object = Nothing
                If builder.TryGetValue(key, v) Then Return Convert.ToString(v)
            Next
            Return ""
        End Function

        Public Overrides ReadOnly Property Database As String
            Get
                Return _database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return _server
            End Get
        End Property

        ''' <summary>
        ''' A fixed version, given even while the connection is closed; SqlConnection reports the
        ''' version of the server it is connected to and throws an InvalidOperationException while
        ''' closed.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "10.50.1600"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides Sub Open()
            If _state <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
            ' Any server that Database.IsLocal does not accept fails here at once, where a real
            ' provider would try to reach that server.
            If Not SqlServer.Database.IsLocal(_server) Then
                Throw Failure("[DBNETLIB][ConnectionOpen (Connect()).]SQL Server does not exist or access denied. (server '" & _server & "'; only this machine's server is here)", Nothing)
            End If
            Try
                Sqlite = SqlServer.Database.Open(_database, False)
            Catch ex As Exception
                Throw Failure(ex.Message, ex)
            End Try
            _state = ConnectionState.Open
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If _state = ConnectionState.Closed Then Return
            If Pending IsNot Nothing Then
                Try
                    Pending.Rollback()
                Catch
                End Try
                Pending = Nothing
            End If
            Sqlite.Dispose()
            Sqlite = Nothing
            _state = ConnectionState.Closed
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        ''' <summary>
        ''' This works on a closed connection too, only storing the name for the next Open, while
        ''' SqlConnection.ChangeDatabase throws an InvalidOperationException unless open;
        ''' ConnectionString keeps the old catalog either way.
        ''' </summary>
        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Dim wasOpen As Boolean = _state = ConnectionState.Open
            Close()
            _database = databaseName
            If wasOpen Then Open()
        End Sub

        Friend Sub Begin(ByVal level As IsolationLevel)
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection.")
            If Pending IsNot Nothing Then Throw Failure("Parallel transactions are not supported.", Nothing)
            ' The level is not passed on: the SQLite transaction is the same whatever level was
            ' asked for, while SQL Server applies the requested level; IsolationLevel only reports
            ' it back.
            Pending = Sqlite.BeginTransaction()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>A transaction on a connection.</summary>
    Public MustInherit Class ServerTransaction
        Inherits DbTransaction

        Friend Owner As ServerConnection
        Private ReadOnly _level As IsolationLevel

        Friend Sub New(ByVal owner As ServerConnection, ByVal level As IsolationLevel)
            Me.Owner = owner
            _level = If(level = IsolationLevel.Unspecified, IsolationLevel.ReadCommitted, level)
            owner.Begin(level)
        End Sub

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _level
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Owner
            End Get
        End Property

        Public Overrides Sub Commit()
            Finish(True)
        End Sub

        Public Overrides Sub Rollback()
            Finish(False)
        End Sub

        Private Sub Finish(ByVal commit As Boolean)
            If Owner Is Nothing OrElse Owner.Pending Is Nothing Then Throw New InvalidOperationException("This transaction has completed; it is no longer usable.")
            Try
                If commit Then Owner.Pending.Commit() Else Owner.Pending.Rollback()
            Catch ex As SqliteException
                Throw Owner.Failure(ex.Message, ex)
            Finally
                Owner.Pending = Nothing
                Owner = Nothing
            End Try
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Owner IsNot Nothing AndAlso Owner.Pending IsNot Nothing Then Rollback()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>A parameter: name and value (the type, size and the rest are kept but not needed).</summary>
    Public MustInherit Class ServerParameter
        Inherits DbParameter

        Private _name As String = ""
        Private _value As Object
        Private _dbType As DbType = DbType.String
        ''' <summary>
        ''' Direction is kept, but Run only reads each parameter's Value, so an Output, InputOutput
        ''' or ReturnValue parameter never gets a value back as it would from SqlCommand.
        ''' </summary>
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _nullable As Boolean
        Private _size As Integer
        Private _sourceColumn As String = ""
        Private _sourceNullMapping As Boolean
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current

        Public Overrides Property DbType As DbType
            Get
                Return _dbType
            End Get
            Set(ByVal value As DbType)
                _dbType = value
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(ByVal value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean
            Get
                Return _nullable
            End Get
            Set(ByVal value As Boolean)
                _nullable = value
            End Set
        End Property

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(ByVal value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(ByVal value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return _sourceNullMapping
            End Get
            Set(ByVal value As Boolean)
                _sourceNullMapping = value
            End Set
        End Property

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _dbType = DbType.String
        End Sub

    End Class

    ''' <summary>The parameters of a command, in order.</summary>
    Public MustInherit Class ServerParameterCollection
        Inherits DbParameterCollection

        Friend ReadOnly Items As New List(Of DbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return Items
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            Items.Add(CType(value, DbParameter))
            Return Items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            Items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return Items.Contains(TryCast(value, DbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(Items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return Items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return Items.IndexOf(TryCast(value, DbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return Items.FindIndex(Function(p) String.Equals(p.ParameterName.TrimStart("@"c), If(parameterName, "").TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            Items.Insert(index, CType(value, DbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            Items.Remove(TryCast(value, DbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            Items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            Items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return Items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Dim i As Integer = IndexOf(parameterName)
            If i < 0 Then Throw New IndexOutOfRangeException("An parameter with ParameterName '" & parameterName & "' is not contained by this collection.")
            Return Items(i)
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            Items(index) = value
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            Items(IndexOf(parameterName)) = value
        End Sub

    End Class

    ''' <summary>A command: its T-SQL is translated and run on the connection's SQLite database.</summary>
    Public MustInherit Class ServerCommand
        Inherits DbCommand

        Private _text As String = ""
        ''' <summary>
        ''' Kept for CommandTimeout but never read by Run, so a command here has no time limit,
        ''' unlike SqlCommand, which stops one after this many seconds.
        ''' </summary>
        Private _timeout As Integer = 30
        ''' <summary>
        ''' CommandType is kept, but Run always treats CommandText as T-SQL statements, so
        ''' StoredProcedure does not turn a bare procedure name into a call as SqlCommand does.
        ''' </summary>
        Private _type As CommandType = CommandType.Text
        Private _visible As Boolean = True
        Private _updated As UpdateRowSource = UpdateRowSource.Both
        Friend _connection As ServerConnection
        ''' <summary>
        ''' Stored but never checked: a command runs in whatever transaction its connection has
        ''' pending, whereas SqlCommand throws an InvalidOperationException when the connection has
        ''' one and this is unset.
        ''' </summary>
        Friend _transaction As DbTransaction
        Friend ReadOnly _parameters As ServerParameterCollection

        Protected Sub New(ByVal parameters As ServerParameterCollection)
            _parameters = parameters
        End Sub

        ''' <summary>The reader of the provider, over the results.</summary>
        Friend MustOverride Function NewReader(ByVal results As List(Of ResultSet), ByVal records As Integer, ByVal behavior As CommandBehavior) As ServerDataReader

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _timeout
            End Get
            Set(ByVal value As Integer)
                _timeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _type
            End Get
            Set(ByVal value As CommandType)
                _type = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _updated
            End Get
            Set(ByVal value As UpdateRowSource)
                _updated = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, ServerConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As DbTransaction)
                _transaction = value
            End Set
        End Property

        ''' <summary>
        ''' Does nothing, unlike SqlCommand.Cancel, which tries to stop a running command on the
        ''' server.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing, unlike SqlCommand.Prepare, which prepares the statement on the server.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return Reader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim records As Integer = -1
            Run(records)
            Return records
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Dim results As List(Of ResultSet) = Run(Nothing)
            If results.Count = 0 OrElse results(0).Rows.Count = 0 OrElse results(0).Names.Length = 0 Then Return Nothing
            Return results(0).Rows(0)(0)
        End Function

        Friend Function Reader(ByVal behavior As CommandBehavior) As ServerDataReader
            Dim records As Integer = -1
            Dim results As List(Of ResultSet) = Run(records)
            Return NewReader(results, records, behavior)
        End Function

        ''' <summary>Translates and runs the command; the rows of each result are read at once.</summary>
        Friend Function Run(ByRef records As Integer) As List(Of ResultSet)
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim results As New List(Of ResultSet)
            Dim sql As New List(Of String)
            Dim positional As Integer = 0
            Dim ddl As Boolean = False
            Dim dml As Boolean = False
            Dim dates As New List(Of HashSet(Of Integer))
            SyncLock _connection
            Try
                Dim translator As Translator = SqlServer.Database.TranslatorFor(_connection.Sqlite)
                Dim current As String = _connection.Database
                For Each statement As List(Of Token) In Translator.SplitStatements(Translator.Tokenize(_text))
                    For Each k As Token In statement
                        If k.Kind = TokenKind.Param AndAlso k.Text = "?" Then
                            positional += 1
                            k.Text = "@p" & positional
                        End If
                    Next
                    If SqlServer.Database.RunServerStatement(statement, current, Function(k) _parameters.Items(If(positional > 0, CInt(k.Text.Substring(2)) - 1, _parameters.IndexOf(k.Text))).Value) Then Continue For
                    ddl = ddl OrElse statement(0).Is_("CREATE", "ALTER", "DROP")
                    dml = dml OrElse statement(0).Is_("INSERT", "UPDATE", "DELETE")
                    sql.Add(translator.Translate(statement))
                    If statement(0).Is_("SELECT") Then dates.Add(translator.DateColumns)
                Next
                If sql.Count = 0 Then Return results
                Using cmd As New SqliteCommand(String.Join(";" & vbLf, sql), _connection.Sqlite)
                    For i As Integer = 0 To _parameters.Count - 1
                        Dim p As DbParameter = _parameters.Items(i)
                        Dim name As String = If(positional > 0, "@p" & (i + 1), "@" & p.ParameterName.TrimStart("@"c, ":"c))
                        cmd.Parameters.Add(New SqliteParameter(name, ToSqlite(p.Value)))
                    Next
                    ' rows changed: SQLite's count leaves out those of triggers (a view's DELETE), so the total is compared
                    Dim changed As Long = If(dml, TotalChanges(), 0)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        Do
                            If r.FieldCount > 0 Then results.Add(ResultSet.Load(r, If(results.Count < dates.Count, dates(results.Count), Nothing)))
                        Loop While r.NextResult()
                    End Using
                    records = If(dml, CInt(TotalChanges() - changed), -1)
                End Using
                If ddl Then SqlServer.Database.Forget()
            Catch ex As Exception When Not TypeOf ex Is DbException OrElse TypeOf ex Is SqliteException
                Dim message As String = ex.Message
                If message.StartsWith("SQLite error") Then message = message.Substring(12).Trim()
                Throw _connection.Failure(message.Replace(vbCr, "").Replace(vbLf, " "), ex)
            End Try
            End SyncLock
            Return results
        End Function

        Private Function TotalChanges() As Long
            Using cmd As New SqliteCommand("SELECT total_changes()", _connection.Sqlite)
                Return CLng(cmd.ExecuteScalar())
            End Using
        End Function

    End Class

    ''' <summary>One result of a query: names, .NET types from the declared column types, and the rows.</summary>
    Friend Class ResultSet
        Public Names As String()
        Public Declared As String()
        Public Types As Type()
        Public ReadOnly Rows As New List(Of Object())

        ''' <summary>Reads a result; dates are the columns that a CONVERT or CAST makes dates (text in SQLite).</summary>
        Public Shared Function Load(ByVal r As SqliteDataReader, ByVal dates As HashSet(Of Integer)) As ResultSet
            Dim n As Integer = r.FieldCount
            Dim rs As New ResultSet With {.Names = New String(n - 1) {}, .Declared = New String(n - 1) {}, .Types = New Type(n - 1) {}}
            Dim fits(n - 1) As Boolean
            For i As Integer = 0 To n - 1
                rs.Names(i) = r.GetName(i)
                rs.Declared(i) = DeclaredType(r, i)
                If String.IsNullOrEmpty(rs.Declared(i)) AndAlso dates IsNot Nothing AndAlso dates.Contains(i) Then rs.Declared(i) = "datetime"
                rs.Types(i) = TypeOfDeclared(rs.Declared(i))
                fits(i) = True
            Next
            While r.Read()
                Dim row(n - 1) As Object
                For i As Integer = 0 To n - 1
                    Dim raw As Object = Value(r, i, rs.Types(i))
                    If rs.Types(i) IsNot Nothing Then
                        If Not ConvertTo(raw, rs.Types(i), row(i)) Then fits(i) = False
                    Else
                        row(i) = raw
                    End If
                Next
                rs.Rows.Add(row)
            End While
            For i As Integer = 0 To n - 1
                If rs.Types(i) Is Nothing Then
                    rs.Types(i) = Infer(rs.Rows, i)
                ElseIf Not fits(i) Then
                    rs.Types(i) = GetType(Object)
                End If
            Next
            Return rs
        End Function

        Private Shared Function DeclaredType(ByVal r As SqliteDataReader, ByVal i As Integer) As String
            Try
                Return r.GetDataTypeName(i)
            Catch
                Return ""
            End Try
        End Function

        ''' <summary>The stored value, as SQLite holds it (Mono.Data.Sqlite's own reading of declared types is bypassed).</summary>
        Private Shared Function Value(ByVal r As SqliteDataReader, ByVal i As Integer, ByVal t As Type) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            If t Is Nothing Then Return r.GetValue(i)
            If t Is GetType(String) Then Return r.GetString(i)
            If t Is GetType(Byte()) Then
                Try
                    Return r.GetValue(i)
                Catch
                    Return r.GetString(i)
                End Try
            End If
            If t IsNot GetType(DateTime) Then
                Try
                    Return r.GetInt64(i)
                Catch ex As InvalidCastException
                End Try
            End If
            Try
                Return r.GetString(i)
            Catch ex As InvalidCastException
            End Try
            Try
                Return r.GetInt64(i)
            Catch ex As InvalidCastException
            End Try
            Return r.GetDouble(i)
        End Function

        ''' <summary>The type of a column with no declared type (an expression), from its values.</summary>
        Private Shared Function Infer(ByVal rows As List(Of Object()), ByVal i As Integer) As Type
            Dim found As Type = Nothing
            For Each row As Object() In rows
                Dim v As Object = row(i)
                If IsDBNull(v) Then Continue For
                Dim t As Type = v.GetType()
                If found Is Nothing Then
                    found = t
                ElseIf found IsNot t Then
                    If (found Is GetType(Long) AndAlso t Is GetType(Double)) OrElse (found Is GetType(Double) AndAlso t Is GetType(Long)) Then
                        found = GetType(Double)
                    Else
                        Return GetType(Object)
                    End If
                End If
            Next
            If found Is Nothing Then Return GetType(String)
            If found Is GetType(Long) AndAlso rows.All(Function(row) IsDBNull(row(i)) OrElse (TypeOf row(i) IsNot Long) OrElse (CLng(row(i)) >= Integer.MinValue AndAlso CLng(row(i)) <= Integer.MaxValue)) Then
                For Each row As Object() In rows
                    If TypeOf row(i) Is Long Then row(i) = CInt(CLng(row(i)))
                Next
                Return GetType(Integer)
            End If
            If found Is GetType(Double) Then
                For Each row As Object() In rows
                    If TypeOf row(i) Is Long Then row(i) = CDbl(CLng(row(i)))
                Next
            End If
            Return found
        End Function
    End Class

    ''' <summary>A forward-only reader over results read in full.</summary>
    Public MustInherit Class ServerDataReader
        Inherits DbDataReader

        Private ReadOnly _results As List(Of ResultSet)
        Private ReadOnly _records As Integer
        Private ReadOnly _behavior As CommandBehavior
        Private ReadOnly _connection As ServerConnection
        Private _set As Integer
        Private _row As Integer = -1
        Private _closed As Boolean

        Friend Sub New(ByVal results As List(Of ResultSet), ByVal records As Integer, ByVal behavior As CommandBehavior, ByVal connection As ServerConnection)
            _results = results
            _records = records
            _behavior = behavior
            _connection = connection
        End Sub

        Private ReadOnly Property Current As ResultSet
            Get
                If _set < _results.Count Then Return _results(_set)
                Return Nothing
            End Get
        End Property

        Private ReadOnly Property Row As Object()
            Get
                If _closed Then Throw New InvalidOperationException("Invalid attempt to read when reader is closed.")
                If Current Is Nothing OrElse _row < 0 OrElse _row >= Current.Rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return Current.Rows(_row)
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                If Current Is Nothing Then Return 0
                Return Current.Names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Current IsNot Nothing AndAlso Current.Rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _records
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Sub Close()
            If _closed Then Return
            _closed = True
            If (_behavior And CommandBehavior.CloseConnection) <> 0 AndAlso _connection IsNot Nothing Then _connection.Close()
        End Sub

        Public Overrides Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If Current Is Nothing Then Return False
            If _row < Current.Rows.Count Then _row += 1
            Return _row < Current.Rows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call NextResult when reader is closed.")
            _set += 1
            _row = -1
            Return _set < _results.Count
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Current.Names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            If Current IsNot Nothing Then
                Dim i As Integer = Array.IndexOf(Current.Names, name)
                If i >= 0 Then Return i
                i = Array.FindIndex(Current.Names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If i >= 0 Then Return i
            End If
            Throw New IndexOutOfRangeException(name)
        End Function

        ''' <summary>
        ''' The type comes from the declared column type or, for an expression, from the values read
        ''' (Integer when every whole number fits, Object when types mix), so it can vary between
        ''' runs of one query; SqlDataReader reports the server's column type.
        ''' </summary>
        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return Current.Types(ordinal)
        End Function

        ''' <summary>
        ''' Gives SQLite's declared type ("datetime" for a converted date) or the .NET type's name,
        ''' not necessarily a SQL Server name such as int or nvarchar as SqlDataReader gives.
        ''' </summary>
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            If Not String.IsNullOrEmpty(Current.Declared(ordinal)) Then Return Current.Declared(ordinal)
            Return Current.Types(ordinal).Name
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Row(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            Array.Copy(Row, values, n)
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Convert.IsDBNull(Row(ordinal))
        End Function

        ''' <summary>
        ''' This and the other typed getters convert with Convert or CStr, so GetInt32 on a Long
        ''' that fits or GetString on a number succeeds; SqlDataReader performs no conversions and
        ''' throws an InvalidCastException instead.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        ''' <summary>
        ''' A column that is not binary yields the UTF-8 bytes of its text, where
        ''' SqlDataReader.GetBytes throws an InvalidCastException.
        ''' </summary>
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim data As Byte() = TryCast(GetValue(ordinal), Byte())
            If data Is Nothing Then
                Dim v As Object = GetValue(ordinal)
                If Convert.IsDBNull(v) Then Throw New InvalidCastException("Unable to cast object of type 'System.DBNull' to type 'System.Byte[]'.")
                data = Text.Encoding.UTF8.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))
            End If
            If buffer Is Nothing Then Return data.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            Array.Copy(data, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim s As String = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        ''' <summary>
        ''' A value that is not already a DateTime goes through ParseDate, then CDate when that
        ''' fails, so a date held as text still reads as a date; SqlDataReader throws an
        ''' InvalidCastException for a non-date column.
        ''' </summary>
        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Dim v As Object = GetValue(ordinal)
            Dim d As DateTime
            If TypeOf v Is DateTime OrElse Not ParseDate(v, d) Then Return CDate(v)
            Return d
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Dim v As Object = GetValue(ordinal)
            If TypeOf v Is Guid Then Return CType(v, Guid)
            Return New Guid(Convert.ToString(v))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me, (_behavior And CommandBehavior.CloseConnection) <> 0)
        End Function

        ''' <summary>
        ''' Only seven schema columns, with ColumnSize always -1, AllowDBNull always True and IsKey
        ''' always False; SqlDataReader's table has many more columns, filled from the server's
        ''' metadata.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            If Current Is Nothing Then Return Nothing
            Dim table As New DataTable("SchemaTable")
            table.Columns.Add("ColumnName", GetType(String))
            table.Columns.Add("ColumnOrdinal", GetType(Integer))
            table.Columns.Add("ColumnSize", GetType(Integer))
            table.Columns.Add("DataType", GetType(Type))
            table.Columns.Add("AllowDBNull", GetType(Boolean))
            table.Columns.Add("IsKey", GetType(Boolean))
            table.Columns.Add("BaseColumnName", GetType(String))
            For i As Integer = 0 To FieldCount - 1
                table.Rows.Add(Current.Names(i), i, -1, Current.Types(i), True, False, Current.Names(i))
            Next
            Return table
        End Function

    End Class

End Namespace
