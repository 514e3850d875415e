' Stand-in for System.Data.SqlClient (SQL Server's own client): the classes the suite calls, on the local server of this assembly.
Imports SqlServer

Namespace System.Data.SqlClient

    Public NotInheritable Class SqlConnection
        Inherits ServerConnection
        Implements ICloneable

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Shadows Function BeginTransaction() As SqlTransaction
            Return New SqlTransaction(Me, IsolationLevel.Unspecified)
        End Function

        Public Shadows Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As SqlTransaction
            Return New SqlTransaction(Me, isolationLevel)
        End Function

        Public Shadows Function CreateCommand() As SqlCommand
            Return New SqlCommand(Nothing, Me)
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Friend Overrides Function Failure(ByVal message As String, ByVal inner As Exception) As Exception
            Return New SqlException(message, inner)
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New SqlConnection(ConnectionString)
        End Function

    End Class

    Public NotInheritable Class SqlTransaction
        Inherits ServerTransaction

        Friend Sub New(ByVal connection As SqlConnection, ByVal isolationLevel As IsolationLevel)
            MyBase.New(connection, isolationLevel)
        End Sub

        Public Shadows ReadOnly Property Connection As SqlConnection
            Get
                Return CType(Owner, SqlConnection)
            End Get
        End Property

    End Class

    Public NotInheritable Class SqlCommand
        Inherits ServerCommand
        Implements ICloneable

        Public Sub New()
            MyBase.New(New SqlParameterCollection)
        End Sub

        Public Sub New(ByVal cmdText As String)
            Me.New()
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As SqlConnection)
            Me.New(cmdText)
            _connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As SqlConnection, ByVal transaction As SqlTransaction)
            Me.New(cmdText, connection)
            _transaction = transaction
        End Sub

        Public Shadows Property Connection As SqlConnection
            Get
                Return CType(_connection, SqlConnection)
            End Get
            Set(ByVal value As SqlConnection)
                _connection = value
            End Set
        End Property

        Public Shadows Property Transaction As SqlTransaction
            Get
                Return CType(_transaction, SqlTransaction)
            End Get
            Set(ByVal value As SqlTransaction)
                _transaction = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As SqlParameterCollection
            Get
                Return CType(_parameters, SqlParameterCollection)
            End Get
        End Property

        Public Shadows Function CreateParameter() As SqlParameter
            Return New SqlParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        Public Shadows Function ExecuteReader() As SqlDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As SqlDataReader
            Return CType(Reader(behavior), SqlDataReader)
        End Function

        Friend Overrides Function NewReader(ByVal results As List(Of ResultSet), ByVal records As Integer, ByVal behavior As CommandBehavior) As ServerDataReader
            Return New SqlDataReader(results, records, behavior, _connection)
        End Function

        ''' <summary>
        ''' Only each parameter's name and value are copied, so the copy's SqlDbType, Size and
        ''' Direction fall back to their defaults. CommandType and CommandTimeout are not copied
        ''' either. SqlClient's SqlCommand.Clone copies the parameters whole and keeps those command
        ''' settings.
        ''' </summary>
        Public Function Clone() As SqlCommand
            Dim copy As New SqlCommand(CommandText, Connection, Transaction)
            For Each p As SqlParameter In Parameters
                copy.Parameters.Add(New SqlParameter(p.ParameterName, p.Value))
            Next
            Return copy
        End Function

        Private Function CloneObject() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class

    Public NotInheritable Class SqlDataReader
        Inherits ServerDataReader

        Friend Sub New(ByVal results As List(Of ResultSet), ByVal records As Integer, ByVal behavior As CommandBehavior, ByVal connection As ServerConnection)
            MyBase.New(results, records, behavior, connection)
        End Sub

    End Class

    Public NotInheritable Class SqlParameter
        Inherits ServerParameter
        Implements ICloneable

        Private _type As SqlDbType = SqlDbType.NVarChar

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Setting Value leaves SqlDbType at NVarChar. SqlClient's SqlParameter infers the type
        ''' from the value instead, so an Integer 5 gives Int there and NVarChar here.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As SqlDbType)
            ParameterName = name
            SqlDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As SqlDbType, ByVal size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As SqlDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            SourceColumn = srcColumn
        End Sub

        ''' <summary>
        ''' precision and scale are accepted but never stored, unlike SqlClient's constructor, which
        ''' sets Precision and Scale from them.
        ''' </summary>
        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Property SqlDbType As SqlDbType
            Get
                Return _type
            End Get
            Set(ByVal value As SqlDbType)
                _type = value
            End Set
        End Property

        ''' <summary>
        ''' The copy carries over only the name, value, SqlDbType, Size and Direction, so
        ''' IsNullable, SourceColumn and SourceVersion fall back to their defaults. SqlClient's
        ''' SqlParameter clone copies all of them.
        ''' </summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Return New SqlParameter(ParameterName, Value) With {.SqlDbType = SqlDbType, .Size = Size, .Direction = Direction}
        End Function

    End Class

    Public NotInheritable Class SqlParameterCollection
        Inherits ServerParameterCollection

        Friend Sub New()
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As SqlParameter
            Get
                Return CType(Items(index), SqlParameter)
            End Get
            Set(ByVal value As SqlParameter)
                Items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As SqlParameter
            Get
                Return CType(GetParameter(parameterName), SqlParameter)
            End Get
            Set(ByVal value As SqlParameter)
                SetParameter(parameterName, value)
            End Set
        End Property

        Public Overloads Function Add(ByVal value As SqlParameter) As SqlParameter
            Items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal value As Object) As SqlParameter
            Return Add(New SqlParameter(parameterName, value))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType, ByVal size As Integer) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType, size))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType, ByVal size As Integer, ByVal sourceColumn As String) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlParameter
            Return Add(New SqlParameter(parameterName, value))
        End Function

        Public Overloads Sub AddRange(ByVal values As SqlParameter())
            Items.AddRange(values)
        End Sub

    End Class

    Public NotInheritable Class SqlDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As SqlCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlConnection)
            SelectCommand = New SqlCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            SelectCommand = New SqlCommand(selectCommandText, New SqlConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As SqlCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).SelectCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                CType(Me, IDbDataAdapter).SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As SqlCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).InsertCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                CType(Me, IDbDataAdapter).InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As SqlCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).UpdateCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                CType(Me, IDbDataAdapter).UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As SqlCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).DeleteCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                CType(Me, IDbDataAdapter).DeleteCommand = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Carries only a message and an inner exception. SqlClient's SqlException also exposes the
    ''' server's Number, Class, State and Errors, none of which exist here.
    ''' </summary>
    <Serializable>
    Public NotInheritable Class SqlException
        Inherits DbException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

    End Class

End Namespace
