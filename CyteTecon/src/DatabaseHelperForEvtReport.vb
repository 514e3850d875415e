''' <summary>
''' A second connection for the event report (009): same server and login as the shared one, to the database picked
''' in the report's database list (the one Setup.xml names until another is picked).
''' </summary>
Public Module DatabaseHelperForEvtReport

    Public gDatabaseNameForEvtReport As String = ""

    Private mConnection As New OleDbConnection

    Public Sub ConnDatabaseForEvtReport()
        Try
            If mConnection.State <> ConnectionState.Closed Then
                mConnection.Close()
            End If

            mConnection.ConnectionString = "Provider=SQLOLEDB.1;Password=" & gDatabaseLoginPassword & _
                ";Persist Security Info=True;User ID=" & gDatabaseLoginID & _
                ";Initial Catalog=" & If(gDatabaseNameForEvtReport = "", gDatabaseName, gDatabaseNameForEvtReport) & _
                ";Data Source=" & gDatabaseServer
            mConnection.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub

    Public Sub DisConnDatabaseForEvtReport()
        If mConnection.State <> ConnectionState.Closed Then
            mConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs a query on the report's database and hands back its reader, or Nothing when the query fails.
    ''' </summary>
    Public Function cmdExcuteReaderForEvtReport(ByVal strSQL As String) As OleDbDataReader
        Try
            Dim cmd As New OleDbCommand(strSQL, mConnection)
            Return cmd.ExecuteReader()
        Catch ex As Exception
            Console.Error.WriteLine("cmdExcuteReaderForEvtReport: " & ex.Message & " [" & strSQL & "]")
            Return Nothing
        End Try
    End Function

    Public Function cmdGetDataSetForEvtReport(ByVal strSQL As String, ByVal strTableName As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim da As New OleDbDataAdapter(strSQL, mConnection)
            da.Fill(ds, strTableName)
        Catch ex As Exception
            Console.Error.WriteLine("cmdGetDataSetForEvtReport: " & ex.Message & " [" & strSQL & "]")
        End Try
        Return ds
    End Function

End Module
