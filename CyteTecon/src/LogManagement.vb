''' <summary>
''' Writes the application logs: each program's login and logout (App_Connect_Log).
''' </summary>
Public Module LogManagement

    ''' <summary>
    ''' One row per login or logout: this PC's address, the user, the program (its title), "Login" or "Logout", the time.
    ''' </summary>
    Public Sub SaveConnectionLog(ByVal strLoginID As String, ByVal strOperation As String, ByVal strConType As String, ByVal strRemark As String)
        Dim cmd As New OleDbCommand("INSERT INTO App_Connect_Log (ConLog_IPAddress, ConLog_ID, ConLog_ID_Name, ConLog_Operation, ConLog_ConType, ConLog_ConDateTime, ConLog_UpdateDateTime) VALUES (?, ?, ?, ?, ?, ?, ?)", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@IPAddress", getLocalIPAddress())
        cmd.Parameters.AddWithValue("@ID", strLoginID)
        cmd.Parameters.AddWithValue("@IDName", getFieldValue("UserName", "Security_User_Master", "UserID", strLoginID))
        cmd.Parameters.AddWithValue("@Operation", strOperation)
        cmd.Parameters.AddWithValue("@ConType", strConType)
        cmd.Parameters.AddWithValue("@ConDateTime", Format(Now, "yyyy-MM-dd HH:mm:ss"))
        cmd.Parameters.AddWithValue("@UpdateDateTime", Format(Now, "yyyyMMdd"))
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Console.Error.WriteLine("SaveConnectionLog: " & ex.Message)
        End Try
    End Sub

End Module
