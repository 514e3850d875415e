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
        Dim fields() As String = ItemFields(strKind)
        If fields Is Nothing Then Return ""
        Return ItemValue(fields(0), fields(1), fields(2), strName, strDeviceID)
    End Function

    ''' <summary>
    ''' The name of the item of this kind with this ID (of the device strDeviceID when it is not ""); "" when none:
    ''' getID's reverse. Area and Floor give the location of the door strID; Device the name of strDeviceID.
    ''' </summary>
    Public Function getName(ByVal strDeviceID As String, ByVal strID As String, ByVal strKind As String) As String
        Select Case strKind
            Case "Device" : Return getFieldValue("DeviceName", "System_Device", "DeviceID", strDeviceID)
            Case "Area" : Return ItemValue("System_Device_Door", "DoorLocationArea", "DoorID", strID, strDeviceID)
            Case "Floor" : Return ItemValue("System_Device_Door", "DoorLocationFloor", "DoorID", strID, strDeviceID)
        End Select
        Dim fields() As String = ItemFields(strKind)
        If fields Is Nothing Then Return ""
        Return ItemValue(fields(0), fields(2), fields(1), strID, strDeviceID)
    End Function

    ' The table of the items of a kind, their ID field and their name field (Nothing for a kind the programs don't name).
    Private Function ItemFields(ByVal strKind As String) As String()
        Select Case strKind
            Case "Company" : Return {"Data_Company", "CompanyID", "CompanyName"}
            Case "Department" : Return {"Data_Department", "DepartmentID", "DepartmentName"}
            Case "Title" : Return {"Data_Title", "TitleID", "TitleName"}
            Case "Holiday" : Return {"System_Holiday_Master", "HolidayID", "HolidayName"}
            Case "Timeschedule" : Return {"System_Timeschedule_Master", "TimescheduleID", "TimescheduleName"}
            Case "AccessRight" : Return {"Data_AccessRight_Master", "AccessRightID", "AccessRightName"}
            Case "Device" : Return {"System_Device", "DeviceID", "DeviceName"}
            Case "Door" : Return {"System_Device_Door", "DoorID", "DoorName"}
            Case "EntryReader" : Return {"System_Device_Door", "DoorEntryReader", "DoorName"}
            Case "ExitReader" : Return {"System_Device_Door", "DoorExitReader", "DoorName"}
            Case "Reader" : Return {"System_Device_Reader", "ReaderID", "ReaderName"}
            Case "Input" : Return {"System_Device_Input", "InputID", "InputName"}
            Case "Output" : Return {"System_Device_Output", "OutputID", "OutputName"}
            Case Else : Return Nothing
        End Select
    End Function

    ' strField of the first row of strTable whose strKeyField is strKeyValue (and whose DeviceID is strDeviceID when it is not "").
    Private Function ItemValue(ByVal strTable As String, ByVal strField As String, ByVal strKeyField As String, ByVal strKeyValue As String, ByVal strDeviceID As String) As String
        Dim cmd As New OleDbCommand("SELECT " & strField & " FROM " & strTable & " WHERE " & strKeyField & " = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@Key", strKeyValue)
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
