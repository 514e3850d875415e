''' <summary>
''' Holds one device's network settings and identity as raw bytes and 16-bit numbers, plus
''' per-extension-board arrays sized at run time. VB array bounds are upper indexes, so (5) gives
''' six bytes for each MAC and (3) gives four bytes for each IPv4 value.
''' </summary>
Class DeviceNetworkInfo
    Public byteDestMACAdd(5) As Byte
    Public byteDestIP(3) As Byte
    Public byteIP(3) As Byte
    Public byteGateway(3) As Byte
    Public byteSubnet(3) As Byte
    Public byteMACAdd(5) As Byte
    Public byteServerIP(3) As Byte
    Public ushotPort1 As UInt16
    Public ushotPort2 As UInt16
    Public ushotPort3 As UInt16
    Public ushotPort4 As UInt16
    Public byteDeviceType(3) As Byte
    Public bytePassword(7) As Byte
    Public ushortHardwareVersion As UInt16
    Public ushortSoftwareVersion As UInt16
    Public byteDeviceOEMCode(15) As Byte
    Public ushortNewProtocol As UInt16
    Public ushortExtBoardCount As UInt16
    ''' <summary>
    ''' These arrays have no declared size and stay Nothing until something assigns them.
    ''' </summary>
    Public ushortExtBoardType() As UInt16
    Public ushortExtBoardIndex() As UInt16
    Public ushortExtBoardAddr As UInt16()
    Public ushortExtBoardBaudRate As UInt64()
    Public ushortExtBoardHardwareVer As UInt16()
    Public ushortExtBoardFirmwareVer As UInt16()

End Class

''' <summary>
''' Pairs a two-byte error name with a 16-bit error code.
''' </summary>
Class DeviceNetworkInfoError
    Public byteErrorName(1) As Byte
    Public ushortErrorCode As UInt16
End Class
