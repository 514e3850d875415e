Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

    ' The texts LoadLanguageXml fills (IrisManagementForm, IrisManagementItem, IrisManagementMessage).
    Dim msg0001, msg0005, msg0013 As String
    Dim msg0902, msg0903, msg0904, msg0905, msg0906, msg0907 As String
    Dim msg1611, msg1612, msg1621, msg1623, msg1701, msg1704, msg1705 As String
    Dim msg9201, msg9202, msg9203 As String
    Dim itm9201 As String

    Public Sub New()
        InitializeComponent()
        m_ConnectionList = New Dictionary(Of String, DeviceDetails)
    End Sub

    ''' <summary>
    ''' Connects to the iris reader DeviceDetails names: 0 when connected, with the connection and its reader object
    ''' kept in m_ConnectionList and the reader's events handled; else the reader's error code, o_DeviceControl then
    ''' being an unconnected reader object.
    ''' </summary>
    Private Function AppInit(ByVal DeviceDetails As DeviceDetails) As Integer
        Dim lConnectionID As Integer = 0
        o_DeviceControl = New iCAM70003SDKCLib.iCAM70003SDKC
        Dim lRetCode As Integer = o_DeviceControl.Connect(DeviceDetails.IPAddress, DeviceDetails.SecurityID, DeviceDetails.UserName, DeviceDetails.Password, DeviceDetails.oConnectionOptions, lConnectionID)
        If lRetCode <> 0 Then Return lRetCode

        AddHandler o_DeviceControl.DisconnectServer, AddressOf o_DeviceControl_DisconnectServer
        AddHandler o_DeviceControl.OnEnrollBothIrisResponse, AddressOf o_DeviceControl_OnEnrollBothIrisResponse
        AddHandler o_DeviceControl.OnEnrollSingleIrisResponse, AddressOf o_DeviceControl_OnEnrollSingleIrisResponse
        DeviceDetails.DeviceInstance = o_DeviceControl
        MapConnectionID(lConnectionID, DeviceDetails, "Connected")
        Return 0
    End Function

    Private Sub UnRegisterCallBackEvents(ByVal oDeviceControl As iCAM70003SDKCLib.iCAM70003SDKC)
        RemoveHandler oDeviceControl.DisconnectServer, AddressOf o_DeviceControl_DisconnectServer
        RemoveHandler oDeviceControl.OnEnrollBothIrisResponse, AddressOf o_DeviceControl_OnEnrollBothIrisResponse
        RemoveHandler oDeviceControl.OnEnrollSingleIrisResponse, AddressOf o_DeviceControl_OnEnrollSingleIrisResponse
    End Sub

    ''' <summary>
    ''' Saves an eye's image as a bitmap file, through a file stream: System.Drawing's own file writing is native and
    ''' takes no mapped path (the paths here are written with backslashes).
    ''' </summary>
    Private Sub SaveIrisImage(ByVal img As Image, ByVal strPath As String)
        Using fs As New IO.FileStream(strPath, IO.FileMode.Create)
            img.Save(fs, Imaging.ImageFormat.Bmp)
        End Using
    End Sub

    ''' <summary>
    ''' Reports an iris reader's error code.
    ''' </summary>
    Private Sub ProcessError(ByVal lErrorCode As Integer)
        MessageBox.Show(Me, "Error : " & lErrorCode, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

#Region "By reader address (the biometric comm module, 005)"

    ''' <summary>
    ''' RegisterUser by the address of the readers, as the comm module of that address does it (no form shown): the
    ''' user set with SetIrisUserData, with its card and stored irises, on every enabled iris reader there that its
    ''' access rights cover; "OK0000", or the message of the last reader that failed.
    ''' </summary>
    Public Function RegisterUserAt(ByVal paDeviceIP As String) As String
        Return EachIrisReaderAt(paDeviceIP, True)
    End Function

    ''' <summary>
    ''' UnregisterUser by the address of the readers: the user deleted from every enabled iris reader there (one that
    ''' lacks it is no failure); "OK0000", or the message of the last reader that failed.
    ''' </summary>
    Public Function UnregisterUser(ByVal paDeviceIP As String) As String
        Return EachIrisReaderAt(paDeviceIP, False)
    End Function

    Private Function EachIrisReaderAt(ByVal paDeviceIP As String, ByVal paRegister As Boolean) As String
        Dim strResult As String = "OK0000"
        LoadLanguageXml(CyteTecon.Common.gLanguage)

        Dim strSql As String = "SELECT DISTINCT r.ReaderName, r.IrisIP, r.IrisSecurityID, r.IrisUserID, r.IrisPassword FROM System_Device_Reader_Iris r"
        If paRegister Then
            strSql &= " INNER JOIN Data_AccessRight_Detail d ON r.SystemWorkID = d.SystemWorkID AND r.DeviceID = d.DeviceID AND r.ReaderID = d.ReaderID" &
                " INNER JOIN Data_Person_Cardholder c ON d.AccessRightID IN (c.IDAccessRightID1, c.IDAccessRightID2, c.IDAccessRightID3, c.IDAccessRightID4, c.IDAccessRightID5," &
                " c.IDAccessRightID6, c.IDAccessRightID7, c.IDAccessRightID8, c.IDAccessRightID9, c.IDAccessRightID10)" &
                " WHERE c.PersonID = ? AND c.IDRF = ? AND d.AccessRightID <> N'' AND"
        Else
            strSql &= " WHERE"
        End If
        Dim cmd As New OleDb.OleDbCommand(strSql & " r.ReaderEnable = N'1' AND r.IrisIP = ? ORDER BY r.ReaderName", CyteTecon.DatabaseHelper.gDatabaseConnection)
        For Each value As String In If(paRegister, {m_PersonID, m_UserID, paDeviceIP}, {paDeviceIP})
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, value)
        Next
        Dim dtReaders As New DataTable
        Call New OleDb.OleDbDataAdapter(cmd).Fill(dtReaders)

        For Each drReader As DataRow In dtReaders.Rows
            IrisRecogDevice.IrisDeviceName = drReader("ReaderName").ToString
            IrisRecogDevice.IrisIPAddress = drReader("IrisIP").ToString
            DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
            ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, drReader("IrisSecurityID").ToString, drReader("IrisUserID").ToString, drReader("IrisPassword").ToString)
            If o_DeviceControl.IsConnected <> 1 Then
                strResult = IrisRecogDevice.IrisDeviceName & " - " & msg1612
            ElseIf Not If(paRegister, AddIrisUser(Nothing, m_UserID, m_UserName, m_UserCardNumber, m_UserIrisCardID) AndAlso AddIrisToDevice(m_UserID), DeleteIrisUser(Nothing, m_UserID)) Then
                strResult = IrisRecogDevice.IrisDeviceName & ": " & m_UserName & ": " & msg1705
            End If
            DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        Next
        Return strResult
    End Function

#End Region
End Class
