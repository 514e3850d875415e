' Opens an OLE DB connection to a SQL Server database using the server, catalog and credentials
' held in Common, runs one non-query statement, and closes the connection. SI_Integration drives
' this sequence, and bSIConnectedDB, set by SI_ConnectDatabase, decides whether the statement runs
' at all.
Imports System.Data
Imports System.Data.OleDb
Imports CyteTecon

Module modSIIntegration
    Public gSI As OleDbConnection
    Public bSIConnectedDB As Boolean

    Public Sub SI_ConnectDatabase()
        Try
            gSI = Nothing
            Dim connStr As String = "Provider=SQLOLEDB.1;" & _
            "Password=" & Common.gSIIntegServerPassword & ";" & _
            "Persist Security Info=true;" & _
            "User ID=" & Common.gSIIntegServerID & ";" & _
            "Initial Catalog=" & Common.gSIIntegDatabaseName & ";" & _
            "Data Source=" & Common.gSIIntegServerName

            gSI = New OleDbConnection(connStr)
            gSI.Open()
            bSIConnectedDB = True
        Catch ex As Exception
            bSIConnectedDB = False
        End Try

    End Sub

    Public Sub SI_DisconnectDatabase()
        If gSI Is Nothing Then Exit Sub
        ' gSI is cleared only when it was open; a connection that never opened stays assigned.
        If gSI.State = ConnectionState.Open Then
            gSI.Close()
            gSI = Nothing
        End If
    End Sub
    Public Sub SI_cmdExcuteNonQuery(ByVal strSQL As String)
        Dim cmdSend As New OleDbCommand(strSQL, gSI)

        Try
            cmdSend.ExecuteNonQuery()
        Catch inconcur As DBConcurrencyException
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub SI_Integration(ByVal strSQL As String)
        SI_ConnectDatabase()
        If bSIConnectedDB = True Then
            SI_cmdExcuteNonQuery(strSQL)
            SI_DisconnectDatabase()
        End If
    End Sub
End Module
