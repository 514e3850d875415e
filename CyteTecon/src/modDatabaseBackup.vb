''' <summary>
''' Database backup and the expiry of old event logs (the backup program, 007).
''' </summary>
Public Module modDatabaseBackup

    ''' <summary>
    ''' Backs the database that Setup.xml names up into a file of its own in the folder (BACKUP DATABASE ... TO DISK),
    ''' then expires the event logs older than the days given (0: none). A failed backup (no such folder) is shown.
    ''' </summary>
    Public Sub DatabaseManagementBackup(ByVal intExpireLogDays As Integer, ByVal strBackupLocation As String)
        Dim cmd As New OleDbCommand("BACKUP DATABASE ? TO DISK = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@DatabaseName", gDatabaseName)
        cmd.Parameters.AddWithValue("@Disk", IO.Path.Combine(strBackupLocation, gDatabaseName & "_" & Format(Now, "yyyyMMddHHmmss") & ".bak"))
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try

        If intExpireLogDays > 0 Then
            ExpireLogs(intExpireLogDays)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the event log rows (Log_Device_Normal, Log_Device_Normal_View) whose LogDate (yyyyMMdd) is more than
    ''' that many days before today.
    ''' </summary>
    Public Sub ExpireLogs(ByVal intDays As Integer)
        For Each strTable As String In New String() {"Log_Device_Normal", "Log_Device_Normal_View"}
            Dim cmd As New OleDbCommand("DELETE FROM " & strTable & " WHERE LogDate < ?", gDatabaseConnection)
            cmd.Parameters.AddWithValue("@LogDate", Format(DateAdd(DateInterval.Day, -intDays, Now), "yyyyMMdd"))
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Console.Error.WriteLine("ExpireLogs: " & ex.Message & " [" & cmd.CommandText & "]")
            End Try
        Next
    End Sub

End Module
