''' <summary>
''' Array bounds are upper indexes, so (5) holds the 6 bytes of a MAC and (3) holds the 4 bytes of
''' an IPv4 address. The ext board arrays have no size and stay Nothing until assigned, so they must
''' be allocated before any element is read or written.
''' </summary>
Friend Class DeviceNetworkInfo
    ' MAC address: Destination = FF-FF-FF-FF-FF-FF
    Public byteDestMACAdd(5) As Byte
    'Destination IP address ： 255.255.255.255
    Public byteDestIP(3) As Byte
    'Device ip address
    Public byteIP(3) As Byte
    'Device geteway
    Public byteGateway(3) As Byte
    'Device subnet mask
    Public byteSubnet(3) As Byte
    'device MAC address
    Public byteMACAdd(5) As Byte
    'DNS server ip ddress
    Public byteServerIP(3) As Byte
    'Device port number 1
    Public ushotPort1 As UInt16
    'Device port number 2
    Public ushotPort2 As UInt16
    'Device port number 3
    Public ushotPort3 As UInt16
    'Device port number 4
    Public ushotPort4 As UInt16
    'Device name(TCPBOARD、CDCU、CMCU)
    Public byteDeviceType(3) As Byte
    'Device password(CMCU)
    Public bytePassword(7) As Byte
    'Hardware version
    Public ushortHardwareVersion As UInt16
    'Software version
    Public ushortSoftwareVersion As UInt16
    'Device OEM Code
    Public byteDeviceOEMCode(15) As Byte
    'Protocol version, default is 0
    Public ushortNewProtocol As UInt16
    'Number of ext board(Ext board type: A8 A10 A12 A13 A14 A15)
    Public ushortExtBoardCount As UInt16
    'Ext board type
    Public ushortExtBoardType() As UInt16
    'Ext board index
    Public ushortExtBoardIndex() As UInt16
    'Ext board address
    Public ushortExtBoardAddr() As UInt16
    'Ext board baudrate
    Public ushortExtBoardBaudRate() As UInt64
    'Ext board hardware version
    Public ushortExtBoardHardwareVer() As UInt16
    'Ext board firmware version
    Public ushortExtBoardFirmwareVer() As UInt16
End Class
