''' <summary>
''' The shared database connection (SQL Server through OLE DB) and the statements run on it.
''' </summary>
Public Module DatabaseHelper

    Private mDatabaseConnection As New OleDbConnection

    ''' <summary>
    ''' The connection every program shares (a property, so callers may also write gDatabaseConnection()).
    ''' </summary>
    Public ReadOnly Property gDatabaseConnection() As OleDbConnection
        Get
            Return mDatabaseConnection
        End Get
    End Property

    ''' <summary>
    ''' Opens the connection to the database named in Setup.xml (closing an open one first).
    ''' </summary>
    Public Sub ConnectDatabase()
        Try
            OpenDatabase()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' ConnectDatabase without its message box, for a program that runs unattended (the biometric comm module):
    ''' a failure leaves the connection closed.
    ''' </summary>
    Public Sub ConnectDatabaseNoMsg()
        Try
            OpenDatabase()
        Catch ex As Exception
            Console.Error.WriteLine("ConnectDatabaseNoMsg: " & ex.Message)
        End Try
    End Sub

    Private Sub OpenDatabase()
        If gDatabaseConnection.State <> ConnectionState.Closed Then
            gDatabaseConnection.Close()
        End If

        gDatabaseConnection.ConnectionString = "Provider=SQLOLEDB.1;Password=" & gDatabaseLoginPassword & _
            ";Persist Security Info=True;User ID=" & gDatabaseLoginID & _
            ";Initial Catalog=" & gDatabaseName & ";Data Source=" & gDatabaseServer
        gDatabaseConnection.Open()
    End Sub

    Public Sub DisconnectDatabase()
        If gDatabaseConnection.State <> ConnectionState.Closed Then
            gDatabaseConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs a query and hands back its reader, or Nothing when the query fails.
    ''' </summary>
    Public Function cmdExcuteReader(ByVal strSQL As String) As OleDbDataReader
        Try
            Dim cmd As New OleDbCommand(strSQL, gDatabaseConnection)
            Return cmd.ExecuteReader()
        Catch ex As Exception
            Console.Error.WriteLine("cmdExcuteReader: " & ex.Message & " [" & strSQL & "]")
            Return Nothing
        End Try
    End Function

    Public Sub cmdExcuteNonQuery(ByVal strSQL As String)
        Try
            Dim cmd As New OleDbCommand(strSQL, gDatabaseConnection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Console.Error.WriteLine("cmdExcuteNonQuery: " & ex.Message & " [" & strSQL & "]")
        End Try
    End Sub

    ''' <summary>
    ''' The first column of the first row: Nothing when there is no row (or the query fails), DBNull for NULL.
    ''' </summary>
    Public Function cmdExcuteScalar(ByVal strSQL As String) As Object
        Try
            Dim cmd As New OleDbCommand(strSQL, gDatabaseConnection)
            Return cmd.ExecuteScalar()
        Catch ex As Exception
            Console.Error.WriteLine("cmdExcuteScalar: " & ex.Message & " [" & strSQL & "]")
            Return Nothing
        End Try
    End Function

    Public Function cmdGetDataTable(ByVal strSQL As String) As DataTable
        Dim dt As New DataTable
        Try
            Dim da As New OleDbDataAdapter(strSQL, gDatabaseConnection)
            da.Fill(dt)
        Catch ex As Exception
            Console.Error.WriteLine("cmdGetDataTable: " & ex.Message & " [" & strSQL & "]")
        End Try
        Return dt
    End Function

    Public Function cmdGetDataSet(ByVal strSQL As String, ByVal strTableName As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim da As New OleDbDataAdapter(strSQL, gDatabaseConnection)
            da.Fill(ds, strTableName)
        Catch ex As Exception
            Console.Error.WriteLine("cmdGetDataSet: " & ex.Message & " [" & strSQL & "]")
        End Try
        Return ds
    End Function

End Module
