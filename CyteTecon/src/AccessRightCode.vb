''' <summary>
''' The program codes a user is given in Security_User_Detail.UserApplication (see CheckUserAccountPermissioin).
''' </summary>
Public Enum AccessRightCode
    frmManagement = 6
End Enum
