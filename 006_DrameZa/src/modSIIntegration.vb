' Holds one shared OLE DB connection to a SQL Server database, built from server, catalog and
' login settings in CyteTecon.Common, and runs non-query SQL over it. SI_ConnectDatabase must
' succeed before SI_cmdExcuteNonQuery is called, because each command is bound to gSI.
' bSIConnectedDB records whether the last connect attempt worked.
Imports CyteTecon

Module modSIIntegration

    Public gSI As OleDb.OleDbConnection


    Public bSIConnectedDB As Boolean

    Public Sub SI_ConnectDatabase()
        Dim sConnectionString As String

        Try
            gSI = Nothing

            sConnectionString = "Provider=SQLOLEDB.1;Password=" & CyteTecon.Common.gSIIntegServerPassword &
                                ";Persist Security Info=False;User ID=" & CyteTecon.Common.gSIIntegServerID &
                                ";Initial Catalog=" & CyteTecon.Common.gSIIntegDatabaseName &
                                ";Data Source=" & CyteTecon.Common.gSIIntegServerName
            gSI = New OleDb.OleDbConnection(sConnectionString)
            gSI.Open()
            bSIConnectedDB = True


        Catch ex As Exception

            ' Any failure, such as bad settings or an unreachable server, is swallowed here, so
            ' callers must check this flag instead of expecting an exception.
            bSIConnectedDB = False

        End Try
    End Sub

    Sub SI_DisconnectDatabase()
        If gSI Is Nothing Then Exit Sub


        ' Only an open connection is closed and released; a closed connection keeps its reference,
        ' and bSIConnectedDB is not changed here.
        If gSI.State = ConnectionState.Open Then
            gSI.Close()
            gSI = Nothing
        End If

    End Sub

    Sub SI_cmdExcuteNonQuery(strSQL As String)
        Dim sqlCmd As New OleDb.OleDbCommand(strSQL, gSI)

        Try

            ' gSI must already be open. Concurrency errors are not rethrown; other errors are
            ' shown and then rethrown to the caller.
            sqlCmd.ExecuteNonQuery()
        Catch ex As DBConcurrencyException
            MsgBox(ex.ToString(), MsgBoxStyle.Exclamation, "VantagePoint")
        Catch ex As Exception

            With DrameZa
                ' The message, the full exception text and the failing SQL are written to
                ' lbCopyRight on DrameZa before the exception is rethrown.
                .lbCopyRight.Text = ex.Message.ToString + vbCrLf + vbCrLf + ex.ToString + vbCrLf + "Query: " + strSQL

            End With
            Throw
        End Try
    End Sub

    Sub SI_Integration()


    End Sub


End Module
