''' <summary>
''' Look-ups shared by the programs: one field of a table, the user's program permissions, this PC's address.
''' </summary>
Public Module CommonFunctions

    ''' <summary>
    ''' The value of strField in the first row of strTable whose strKeyField equals strKeyValue; "" when none.
    ''' </summary>
    Public Function getFieldValue(ByVal strField As String, ByVal strTable As String, ByVal strKeyField As String, ByVal strKeyValue As String) As String
        Dim cmd As New OleDbCommand("SELECT " & strField & " FROM " & strTable & " WHERE " & strKeyField & " = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@KeyValue", strKeyValue)
        Return FirstValue(cmd)
    End Function

    ''' <summary>
    ''' The value of strField in the first row of strTable that the caller's condition selects; "" when none.
    ''' </summary>
    Public Function getFieldValueWhere(ByVal strField As String, ByVal strTable As String, ByVal strWhere As String) As String
        Dim cmd As New OleDbCommand("SELECT " & strField & " FROM " & strTable & " WHERE " & strWhere, gDatabaseConnection)
        Return FirstValue(cmd)
    End Function

    ''' <summary>
    ''' The ID of the item of this kind with this name (of the device strDeviceID when it is not ""); "" when none.
    ''' EntryReader and ExitReader give the door's entry and exit reader.
    ''' </summary>
    Public Function getID(ByVal strDeviceID As String, ByVal strName As String, ByVal strKind As String) As String
        Dim strTable As String = ""
        Dim strIDField As String = ""
        Dim strNameField As String = ""

        Select Case strKind
            Case "Company" : strTable = "Data_Company" : strIDField = "CompanyID" : strNameField = "CompanyName"
            Case "Department" : strTable = "Data_Department" : strIDField = "DepartmentID" : strNameField = "DepartmentName"
            Case "Title" : strTable = "Data_Title" : strIDField = "TitleID" : strNameField = "TitleName"
            Case "Holiday" : strTable = "System_Holiday_Master" : strIDField = "HolidayID" : strNameField = "HolidayName"
            Case "Timeschedule" : strTable = "System_Timeschedule_Master" : strIDField = "TimescheduleID" : strNameField = "TimescheduleName"
            Case "AccessRight" : strTable = "Data_AccessRight_Master" : strIDField = "AccessRightID" : strNameField = "AccessRightName"
            Case "Device" : strTable = "System_Device" : strIDField = "DeviceID" : strNameField = "DeviceName"
            Case "Door" : strTable = "System_Device_Door" : strIDField = "DoorID" : strNameField = "DoorName"
            Case "EntryReader" : strTable = "System_Device_Door" : strIDField = "DoorEntryReader" : strNameField = "DoorName"
            Case "ExitReader" : strTable = "System_Device_Door" : strIDField = "DoorExitReader" : strNameField = "DoorName"
            Case "Reader" : strTable = "System_Device_Reader" : strIDField = "ReaderID" : strNameField = "ReaderName"
            Case "Input" : strTable = "System_Device_Input" : strIDField = "InputID" : strNameField = "InputName"
            Case "Output" : strTable = "System_Device_Output" : strIDField = "OutputID" : strNameField = "OutputName"
            Case Else : Return ""
        End Select

        Dim cmd As New OleDbCommand("SELECT " & strIDField & " FROM " & strTable & " WHERE " & strNameField & " = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@Name", strName)
        If strDeviceID <> "" Then
            cmd.CommandText &= " AND DeviceID = ?"
            cmd.Parameters.AddWithValue("@DeviceID", strDeviceID)
        End If
        Return FirstValue(cmd)
    End Function

    ''' <summary>
    ''' The name of the item of this kind with this ID (of the device strDeviceID when it is not ""); "" when none:
    ''' getID's reverse. Area and Floor give the location of the door strID; Device the name of strDeviceID.
    ''' </summary>
    Public Function getName(ByVal strDeviceID As String, ByVal strID As String, ByVal strKind As String) As String
        Dim strTable As String = ""
        Dim strIDField As String = ""
        Dim strNameField As String = ""

        Select Case strKind
            Case "Company" : strTable = "Data_Company" : strIDField = "CompanyID" : strNameField = "CompanyName"
            Case "Department" : strTable = "Data_Department" : strIDField = "DepartmentID" : strNameField = "DepartmentName"
            Case "Title" : strTable = "Data_Title" : strIDField = "TitleID" : strNameField = "TitleName"
            Case "Holiday" : strTable = "System_Holiday_Master" : strIDField = "HolidayID" : strNameField = "HolidayName"
            Case "Timeschedule" : strTable = "System_Timeschedule_Master" : strIDField = "TimescheduleID" : strNameField = "TimescheduleName"
            Case "AccessRight" : strTable = "Data_AccessRight_Master" : strIDField = "AccessRightID" : strNameField = "AccessRightName"
            Case "Device" : Return getFieldValue("DeviceName", "System_Device", "DeviceID", strDeviceID)
            Case "Door" : strTable = "System_Device_Door" : strIDField = "DoorID" : strNameField = "DoorName"
            Case "Area" : strTable = "System_Device_Door" : strIDField = "DoorID" : strNameField = "DoorLocationArea"
            Case "Floor" : strTable = "System_Device_Door" : strIDField = "DoorID" : strNameField = "DoorLocationFloor"
            Case "EntryReader" : strTable = "System_Device_Door" : strIDField = "DoorEntryReader" : strNameField = "DoorName"
            Case "ExitReader" : strTable = "System_Device_Door" : strIDField = "DoorExitReader" : strNameField = "DoorName"
            Case "Reader" : strTable = "System_Device_Reader" : strIDField = "ReaderID" : strNameField = "ReaderName"
            Case "Input" : strTable = "System_Device_Input" : strIDField = "InputID" : strNameField = "InputName"
            Case "Output" : strTable = "System_Device_Output" : strIDField = "OutputID" : strNameField = "OutputName"
            Case Else : Return ""
        End Select

        Dim cmd As New OleDbCommand("SELECT " & strNameField & " FROM " & strTable & " WHERE " & strIDField & " = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@ID", strID)
        If strDeviceID <> "" Then
            cmd.CommandText &= " AND DeviceID = ?"
            cmd.Parameters.AddWithValue("@DeviceID", strDeviceID)
        End If
        Return FirstValue(cmd)
    End Function

    ''' <summary>
    ''' The device (DeviceID) of the door, reader, input or output with this name; "" when none.
    ''' </summary>
    Public Function getDeviceID(ByVal strName As String, ByVal strKind As String) As String
        Select Case strKind
            Case "Door" : Return getFieldValue("DeviceID", "System_Device_Door", "DoorName", strName)
            Case "Reader" : Return getFieldValue("DeviceID", "System_Device_Reader", "ReaderName", strName)
            Case "Input" : Return getFieldValue("DeviceID", "System_Device_Input", "InputName", strName)
            Case "Output" : Return getFieldValue("DeviceID", "System_Device_Output", "OutputName", strName)
            Case "Device" : Return getFieldValue("DeviceID", "System_Device", "DeviceName", strName)
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Whether the card holder's BioStation fingerprint is in use: False only when its FingerprintUse1 is "False".
    ''' </summary>
    Public Function GetFingerUseOrNotBS(ByVal strPersonID As String) As Boolean
        Return getFieldValue("FingerprintUse1", "Data_Person_Fingerprint_BS", "PersonID", strPersonID) <> "False"
    End Function

    ''' <summary>
    ''' Whether every controller takes access groups: not when a VC4 or VC2 controller has firmware
    ''' older than 02099 (the versions are compared as text, zero-padded).
    ''' </summary>
    Public Function CheckAccessGroupFuncEnable() As Boolean
        Return CountOldFirmwareDevices() = 0
    End Function

    ''' <summary>
    ''' The firmware of the VC4 and VC2 controllers: "NewDevices" when none is older than 02099, "D4XOLDFW"
    ''' when all are, "D4XFWUPGRD" when old and new stand together (the old ones must be upgraded).
    ''' </summary>
    Public Function CheckNewVersionDevice() As String
        Dim nOld As Integer = CountOldFirmwareDevices()
        If nOld = 0 Then Return "NewDevices"
        Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM System_Device WHERE DeviceType IN ('VC4', 'VC2')", gDatabaseConnection)
        Return If(CInt(cmd.ExecuteScalar()) = nOld, "D4XOLDFW", "D4XFWUPGRD")
    End Function

    Private Function CountOldFirmwareDevices() As Integer
        Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM System_Device WHERE DeviceType IN ('VC4', 'VC2') AND FirmwareVersion < '02099'", gDatabaseConnection)
        Return CInt(cmd.ExecuteScalar())
    End Function

    Private Function FirstValue(ByVal cmd As OleDbCommand) As String
        Try
            Dim obj As Object = cmd.ExecuteScalar()
            If obj Is Nothing OrElse IsDBNull(obj) Then
                Return ""
            End If
            Return obj.ToString
        Catch ex As Exception
            Console.Error.WriteLine("getFieldValue: " & ex.Message & " [" & cmd.CommandText & "]")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' True when the user may use the program with this code (a row in Security_User_Detail):
    ''' 0 quick device setup, 1 device information, 2 card holders, 3 event monitor, 4 device monitoring,
    ''' 5 report, 6 management tools, 7 communication status, 8 graphic map, 9 time and attendance, 10 meal.
    ''' </summary>
    Public Function CheckUserAccountPermissioin(ByVal strLoginID As String, ByVal strApplication As String) As Boolean
        Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM Security_User_Detail WHERE UserID = ? AND UserApplication = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@UserID", strLoginID)
        cmd.Parameters.AddWithValue("@UserApplication", strApplication)
        Try
            Return CInt(cmd.ExecuteScalar()) > 0
        Catch ex As Exception
            Console.Error.WriteLine("CheckUserAccountPermissioin: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the user is an administrator (Security_User_Master.UserAdmin "1", user type Administrator).
    ''' </summary>
    Public Function CheckUserAdministrator(ByVal strLoginID As String) As Boolean
        Return getFieldValue("UserAdmin", "Security_User_Master", "UserID", strLoginID) = "1"
    End Function

    ''' <summary>
    ''' This PC's first IPv4 address ("127.0.0.1" when it has none).
    ''' </summary>
    Public Function getLocalIPAddress() As String
        Try
            For Each ip As System.Net.IPAddress In System.Net.Dns.GetHostAddresses(System.Net.Dns.GetHostName())
                If ip.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    Return ip.ToString
                End If
            Next
        Catch ex As Exception
        End Try
        Return "127.0.0.1"
    End Function

End Module
