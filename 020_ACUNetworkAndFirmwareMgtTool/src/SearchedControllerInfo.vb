''' <summary>
''' Keeps one searched controller's details as display-ready strings, including addresses, ports,
''' password, version, OEM code and a modified marker. The constructor copies each of its fourteen
''' arguments into the property of the same name, so callers must supply the values in that order.
''' </summary>
Public Class SearchedControllerInfo

    Property DestMacAddress As String
    Property DestIPAddress As String
    Property MacAddress As String
    Property DeviceType As String
    Property IPAddress As String
    Property Gateway As String
    Property SubnetMask As String
    Property Port As String
    Property WebPort As String
    Property Password As String
    Property DeviceVersion As String
    Property OEMCode As String
    Property NewProtocol As String
    Property Modified As String

    Sub New(ByVal DestMacAddress As String, ByVal DestIPAddress As String, ByVal MacAddress As String, _
            ByVal DeviceType As String, ByVal IPAddress As String, ByVal Gateway As String, ByVal SubnetMask As String, _
            ByVal Port As String, ByVal WebPort As String, ByVal Password As String, ByVal DeviceVersion As String, _
            ByVal OEMCode As String, ByVal NewProtocol As String, ByVal Modified As String)

        ' The parameters share the property names, so Me. is required. Without it, each line would
        ' assign the parameter to itself and leave the property as Nothing.
        Me.DestMacAddress = DestMacAddress
        Me.DestIPAddress = DestIPAddress
        Me.MacAddress = MacAddress
        Me.DeviceType = DeviceType
        Me.IPAddress = IPAddress
        Me.Gateway = Gateway
        Me.SubnetMask = SubnetMask
        Me.Port = Port
        Me.WebPort = WebPort
        Me.Password = Password
        Me.DeviceVersion = DeviceVersion
        Me.OEMCode = OEMCode
        Me.NewProtocol = NewProtocol
        Me.Modified = Modified

    End Sub
End Class
