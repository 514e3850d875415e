Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

    ' The texts LoadLanguageXml fills (IrisManagementForm, IrisManagementItem, IrisManagementMessage).
    Dim msg0001, msg0005, msg0013 As String
    Dim msg0902, msg0903, msg0904, msg0905, msg0906, msg0907 As String
    Dim msg1611, msg1612, msg1621, msg1623, msg1701, msg1704, msg1705 As String
    Dim msg9201, msg9202, msg9203 As String
    Dim itm9201 As String

    ''' <summary>
    ''' Connects to the iris reader DeviceDetails names; 0 when connected. No connection is made yet.
    ''' </summary>
    Private Function AppInit(ByVal DeviceDetails As DeviceDetails) As Integer
        Return iCAM70003SDKCLib.iCAM70003SDKC.NotConnected
    End Function

    Private Sub UnRegisterCallBackEvents(ByVal oDeviceControl As iCAM70003SDKCLib.iCAM70003SDKC)
    End Sub

    ''' <summary>
    ''' Reports an iris reader's error code.
    ''' </summary>
    Private Sub ProcessError(ByVal lErrorCode As Integer)
        MsgBox("Error : " & lErrorCode, MsgBoxStyle.Exclamation, "VantagePoint")
    End Sub
End Class
