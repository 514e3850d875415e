''' <summary>
''' The logged-in user's scope, as the management tools store it: user type (0 user, 1 administrator)
''' and the areas ("area || floor"), companies and access rights the user may see; "ALL" first means all.
''' </summary>
Public Module UserAdministrativeAuthority

    Public gUserAuthType As String = ""
    Public gUserAuthAreaList As New List(Of String)
    Public gUserAuthCompanyList As New List(Of String)
    Public gUserAuthAccessRightList As New List(Of String)

    Public Sub UserAccountAuthorityList(ByVal strLoginID As String)

        gUserAuthType = getFieldValue("UserType", "Security_User_Master", "UserID", strLoginID)

        FillList(gUserAuthAreaList, "SELECT Auth_AreaFloor FROM Security_User_Auth_AreaFloor WHERE UserID = ?", strLoginID)
        FillList(gUserAuthCompanyList, "SELECT Auth_Company FROM Security_User_Auth_Company WHERE UserID = ?", strLoginID)
        FillList(gUserAuthAccessRightList, "SELECT Auth_AccessRight FROM Security_User_Auth_AccessRight WHERE UserID = ?", strLoginID)

    End Sub

    Private Sub FillList(ByVal lst As List(Of String), ByVal strSQL As String, ByVal strLoginID As String)
        lst.Clear()
        Dim cmd As New OleDbCommand(strSQL, gDatabaseConnection)
        cmd.Parameters.AddWithValue("@UserID", strLoginID)
        Using rd As OleDbDataReader = cmd.ExecuteReader()
            While rd.Read
                lst.Add(rd(0).ToString)
            End While
        End Using
    End Sub

End Module
