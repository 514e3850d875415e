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
End Class
