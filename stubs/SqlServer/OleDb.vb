' Stand-in for System.Data.OleDb (SQL Server through the SQLOLEDB provider): the classes the suite calls, on the local server of this assembly.
Imports SqlServer

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits ServerConnection
        Implements ICloneable

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property Provider As String
            Get
                ' Always gives SQLOLEDB.1, whatever the connection string names, unlike
                ' System.Data.OleDb, where Provider reports the provider given in the connection
                ' string.
                Return "SQLOLEDB.1"
            End Get
        End Property

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me, IsolationLevel.Unspecified)
        End Function

        Public Shadows Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As OleDbTransaction
            Return New OleDbTransaction(Me, isolationLevel)
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Friend Overrides Function Failure(ByVal message As String, ByVal inner As Exception) As Exception
            Return New OleDbException(message, inner)
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New OleDbConnection(ConnectionString)
        End Function

    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits ServerTransaction

        Friend Sub New(ByVal connection As OleDbConnection, ByVal isolationLevel As IsolationLevel)
            MyBase.New(connection, isolationLevel)
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return CType(Owner, OleDbConnection)
            End Get
        End Property

    End Class

    Public NotInheritable Class OleDbCommand
        Inherits ServerCommand
        Implements ICloneable

        Public Sub New()
            MyBase.New(New OleDbParameterCollection)
        End Sub

        Public Sub New(ByVal cmdText As String)
            Me.New()
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.New(cmdText)
            _connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            _transaction = transaction
        End Sub

        Public Shadows Property Connection As OleDbConnection
            Get
                Return CType(_connection, OleDbConnection)
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return CType(_transaction, OleDbTransaction)
            End Get
            Set(ByVal value As OleDbTransaction)
                _transaction = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return CType(_parameters, OleDbParameterCollection)
            End Get
        End Property

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return CType(Reader(behavior), OleDbDataReader)
        End Function

        Friend Overrides Function NewReader(ByVal results As List(Of ResultSet), ByVal records As Integer, ByVal behavior As CommandBehavior) As ServerDataReader
            Return New OleDbDataReader(results, records, behavior, _connection)
        End Function

        Public Function Clone() As OleDbCommand
            Dim copy As New OleDbCommand(CommandText, Connection, Transaction)
            For Each p As OleDbParameter In Parameters
                ' Each copied parameter keeps only its name and value, so its OleDbType, size and
                ' direction fall back to defaults. System.Data.OleDb instead clones every
                ' parameter whole.
                copy.Parameters.Add(New OleDbParameter(p.ParameterName, p.Value))
            Next
            Return copy
        End Function

        Private Function CloneObject() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class

    Public NotInheritable Class OleDbDataReader
        Inherits ServerDataReader

        Friend Sub New(ByVal results As List(Of ResultSet), ByVal records As Integer, ByVal behavior As CommandBehavior, ByVal connection As ServerConnection)
            MyBase.New(results, records, behavior, connection)
        End Sub

    End Class

    Public NotInheritable Class OleDbParameter
        Inherits ServerParameter
        Implements ICloneable

        Private _type As OleDbType = OleDbType.VarWChar

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            ' Setting a value leaves OleDbType at VarWChar here, unlike System.Data.OleDb, which
            ' infers the type from the value until one is set (an Integer value gives
            ' OleDbType.Integer).
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return _type
            End Get
            Set(ByVal value As OleDbType)
                _type = value
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            ' Precision, scale, nullability, source column and source version are not copied,
            ' unlike System.Data.OleDb, whose Clone carries them over as well.
            Return New OleDbParameter(ParameterName, Value) With {.OleDbType = OleDbType, .Size = Size, .Direction = Direction}
        End Function

    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits ServerParameterCollection

        Friend Sub New()
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return CType(Items(index), OleDbParameter)
            End Get
            Set(ByVal value As OleDbParameter)
                Items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Return CType(GetParameter(parameterName), OleDbParameter)
            End Get
            Set(ByVal value As OleDbParameter)
                SetParameter(parameterName, value)
            End Set
        End Property

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' A null parameter, or one already held by another collection, is added without
            ' complaint, unlike System.Data.OleDb, which throws in both cases.
            Items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Sub AddRange(ByVal values As OleDbParameter())
            Items.AddRange(values)
        End Sub

    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            SelectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                CType(Me, IDbDataAdapter).SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                CType(Me, IDbDataAdapter).InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                CType(Me, IDbDataAdapter).UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(CType(Me, IDbDataAdapter).DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                CType(Me, IDbDataAdapter).DeleteCommand = value
            End Set
        End Property

    End Class

    <Serializable>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

    End Class

    Public Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        BSTR = 8
        IDispatch = 9
        [Error] = 10
        [Boolean] = 11
        [Variant] = 12
        IUnknown = 13
        [Decimal] = 14
        TinyInt = 16
        UnsignedTinyInt = 17
        UnsignedSmallInt = 18
        UnsignedInt = 19
        BigInt = 20
        UnsignedBigInt = 21
        Filetime = 64
        Guid = 72
        Binary = 128
        [Char] = 129
        WChar = 130
        Numeric = 131
        DBDate = 133
        DBTime = 134
        DBTimeStamp = 135
        PropVariant = 138
        VarNumeric = 139
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
        VarBinary = 204
        LongVarBinary = 205
    End Enum

End Namespace
