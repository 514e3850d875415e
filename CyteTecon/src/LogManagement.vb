''' <summary>
''' Writes the application logs: each program's login and logout (App_Connect_Log), and what a user did to
''' the card holders (App_Cardholder_Mngt_Log).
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

    ''' <summary>
    ''' One row per change to a card holder: the user, this PC's address, the time, the action (Save, Delete,
    ''' BatchSave, ...) and the caption it was done under, the card holder, what was written and its target.
    ''' </summary>
    Public Sub SaveUserManagementLog(ByVal strLoginID As String, ByVal strPersonID As String, ByVal strType As String, ByVal strTypeName As String, ByVal strContents As String, ByVal strRemark As String)
        Dim cmd As New OleDbCommand("INSERT INTO App_Cardholder_Mngt_Log (Cardholder_Mngt_UserID, Cardholder_Mngt_UserName, Cardholder_Mngt_IPAddress, Cardholder_Mngt_DateTime, Cardholder_Mngt_Type, Cardholder_Mngt_Type_Name, Cardholder_Mngt_CardholderID, Cardholder_Mngt_Contents, Cardholder_Mngt_Remark, Cardholder_Mngt_UpdateDateTime) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@UserID", strLoginID)
        cmd.Parameters.AddWithValue("@UserName", getFieldValue("UserName", "Security_User_Master", "UserID", strLoginID))
        cmd.Parameters.AddWithValue("@IPAddress", getLocalIPAddress())
        cmd.Parameters.AddWithValue("@DateTime", Format(Now, "yyyy-MM-dd HH:mm:ss"))
        cmd.Parameters.AddWithValue("@Type", strType)
        cmd.Parameters.AddWithValue("@TypeName", strTypeName)
        cmd.Parameters.AddWithValue("@CardholderID", strPersonID)
        cmd.Parameters.AddWithValue("@Contents", strContents)
        cmd.Parameters.AddWithValue("@Remark", strRemark)
        cmd.Parameters.AddWithValue("@UpdateDateTime", Format(Now, "yyyyMMdd"))
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Console.Error.WriteLine("SaveUserManagementLog: " & ex.Message)
        End Try
    End Sub

End Module
