' Turns raw device reply buffers into display strings and adds each newly seen device, keyed by
' its MAC address, to the searched-device list shown in a grid. Deserialized reads a fixed layout
' of at least 42 bytes (46 with versions). DeserializedNew reads a longer layout that adds an OEM
' code and a variable run of 12-byte extension-module records; its command argument decides
' whether the reply feeds the search list or fills the m_Modified fields for an already registered
' device. Both methods write the shared m_ string fields first and then build a ControllerInfo
' from them, so those fields describe only the latest reply. A timer tears down the receive thread
' and UDP client once tmExpired has passed, and bDuplicateDeviceItem matches the focused search
' row against the registered grid.
Imports System.Threading
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.Collections
Imports CyteTecon.modDNXCom
Imports CyteTecon.modSerialPortDNX
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class EvteTro
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These fields hold the text form of the most recently parsed reply; each call to Deserialized
    ''' or DeserializedNew overwrites them before they are copied into a ControllerInfo row.
    ''' </summary>
    Private m_IPAddress As String
    Private m_GateWay As String
    Private m_Subnet As String
    Private m_MACAddress As String
    Private m_ServerIP As String
    Private m_Port1 As String
    Private m_Port2 As String
    Private m_Port3 As String
    Private m_Port4 As String
    Private m_DeviceType As String
    Private m_DevicePassword As String
    Private m_HardwareVersion As String
    Private m_SoftwareVersion As String
    ''' <summary>
    ''' Unlike m_HardwareVersion and m_SoftwareVersion, these keep the plain 5-digit zero-padded
    ''' form without inserted dots, e.g. "01234" instead of "01.23.4".
    ''' </summary>
    Private m_HWVersion      As String
    Private m_FWVersion      As String
    ''' <summary>
    ''' Set to "V" only by DeserializedNew; Deserialized never touches it.
    ''' </summary>
    Private m_NewProtocol    As String
    
        ''' <summary>
        ''' Parses the fixed layout: IP 0-3, gateway 4-7, subnet 8-11, MAC 12-17, server IP 18-21,
        ''' four 16-bit ports 22-29, device type 30-33, password 34-41 and, when present, hardware
        ''' and software versions at 42-45.
        ''' </summary>
        Private Sub Deserialized(ByVal buffer() As Byte)
        ' Bytes 0 through 41 are read without further checks, so a null or shorter buffer is
        ' dropped silently rather than raising an index error.
        If buffer Is Nothing OrElse buffer.Length < 42 Then
            Exit Sub
        End If

        Dim data As DeviceNetworkInfo = New DeviceNetworkInfo

        ' One loop fills three 4-byte fields because they sit back to back at offsets 0, 4 and 8.
        For Cnt As Integer = 0 To 3
            data.byteIP(Cnt) = buffer(Cnt)
            data.byteGateway(Cnt) = buffer(Cnt + 4)
            data.byteSubnet(Cnt) = buffer(Cnt + 8)
        Next Cnt

        For Cnt As Integer = 0 To 5
            data.byteMACAdd(Cnt) = buffer(Cnt + 12)
        Next Cnt

        For Cnt As Integer = 0 To 3
            data.byteServerIP(Cnt) = buffer(Cnt + 18)
        Next Cnt

        ' BitConverter uses the host byte order, so on a little-endian machine bytes 22 and 23 of
        ' 0x50 and 0x00 give port 80.
        data.ushortPort1 = BitConverter.ToUInt16(buffer, 22)
        data.ushortPort2 = BitConverter.ToUInt16(buffer, 24)
        data.ushortPort3 = BitConverter.ToUInt16(buffer, 26)
        data.ushortPort4 = BitConverter.ToUInt16(buffer, 28)

        For Cnt As Integer = 0 To 3
            data.byteDeviceType(Cnt) = buffer(Cnt + 30)
        Next Cnt

        For Cnt As Integer = 0 To 7
            data.bytePassword(Cnt) = buffer(Cnt + 34)
        Next Cnt

        ' This layout carries no OEM code or protocol flag, so both are zeroed and m_OEMCode ends
        ' up empty.
        For Cnt As Integer = 0 To 15
            data.byteDeviceOEMCode(Cnt) = 0
        Next Cnt

        data.ushortNewProtocol = 0

        ' The two versions are optional; a 42 to 45 byte buffer leaves them unread and later gets
        ' the "00.00.0" placeholders.
        If buffer.Length >= 46 Then
            data.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 42)
            data.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 44)
        End If

        Dim _BytesAdress(3) As String
        For Cnt As Integer = 0 To 3
            _BytesAdress(Cnt) = Convert.ToString(data.byteIP(Cnt))
        Next
        m_IPAddress = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

        ReDim _BytesAdress(3)
        For Cnt As Integer = 0 To 3
            _BytesAdress(Cnt) = Convert.ToString(data.byteGateway(Cnt))
        Next
        m_GateWay = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

        ReDim _BytesAdress(3)
        For Cnt As Integer = 0 To 3
            _BytesAdress(Cnt) = Convert.ToString(data.byteSubnet(Cnt))
        Next
        m_Subnet = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

        Dim _BytesMac(5) As String
        For Cnt As Integer = 0 To 5
            ' Hex gives uppercase digits with no padding, so byte 10 becomes "A"; the IIf calls
            ' below pad single digits, giving "0A", and join the six parts with hyphens.
            _BytesMac(Cnt) = Convert.ToString(Hex(data.byteMACAdd(Cnt)))
        Next Cnt
        m_MACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", _
            IIf(_BytesMac(0).Length = 1, "0" & _BytesMac(0), _BytesMac(0)), _
            IIf(_BytesMac(1).Length = 1, "0" & _BytesMac(1), _BytesMac(1)), _
            IIf(_BytesMac(2).Length = 1, "0" & _BytesMac(2), _BytesMac(2)), _
            IIf(_BytesMac(3).Length = 1, "0" & _BytesMac(3), _BytesMac(3)), _
            IIf(_BytesMac(4).Length = 1, "0" & _BytesMac(4), _BytesMac(4)), _
            IIf(_BytesMac(5).Length = 1, "0" & _BytesMac(5), _BytesMac(5)))

        ReDim _BytesAdress(3)
        For Cnt As Integer = 0 To 3
            _BytesAdress(Cnt) = Convert.ToString(data.byteServerIP(Cnt))
        Next
        m_ServerIP = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

        m_Port1 = Convert.ToString(data.ushortPort1)
        m_Port2 = Convert.ToString(data.ushortPort2)
        m_Port3 = Convert.ToString(data.ushortPort3)
        m_Port4 = Convert.ToString(data.ushortPort4)

        ReDim _BytesMac(3)
        For Cnt As Integer = 0 To 3
            _BytesMac(Cnt) = Convert.ToString(Chr(data.byteDeviceType(Cnt)))
        Next Cnt
        ' The four type bytes are read as characters, spaces are stripped, then legacy codes are
        ' mapped to display names, e.g. "CD4X" or "D4X" becomes "VC4"; any other code is kept as
        ' read.
        m_DeviceType = _BytesMac(0) & _BytesMac(1) & _BytesMac(2) & _BytesMac(3)
        m_DeviceType = Replace(m_DeviceType, " ", "")
        If Trim(m_DeviceType) = "CD4X" Or Trim(m_DeviceType) = "D4X" Then
            m_DeviceType = "VC4"
        ElseIf Trim(m_DeviceType) = "CD2X" Or Trim(m_DeviceType) = "D2X" Then
            m_DeviceType = "VC2M"
        ElseIf Trim(m_DeviceType) = "CD8X" Or Trim(m_DeviceType) = "D8X" Then
            m_DeviceType = "VC8"
        ElseIf Trim(m_DeviceType) = "CD2S" Or Trim(m_DeviceType) = "D2S" Then
            m_DeviceType = "VC2"
        End If

        ReDim _BytesMac(7)
        For Cnt As Integer = 0 To 7
            _BytesMac(Cnt) = Convert.ToString(Chr(data.bytePassword(Cnt)))
        Next Cnt
        ' All eight password bytes become characters, including any zero bytes, so the string is
        ' always eight characters long.
        m_DevicePassword = _BytesMac(0) & _BytesMac(1) & _BytesMac(2) & _BytesMac(3) & _BytesMac(4) & _BytesMac(5) & _BytesMac(6) & _BytesMac(7)

        If buffer.Length >= 46 Then
            ' Versions are zero-padded to five digits and then dotted as XX.XX.X: 1234 becomes
            ' "01234", inserting at length-1 gives "0123.4", inserting at length-4 of that gives
            ' "01.23.4". A 16-bit value never exceeds five digits, so Right never truncates.
            m_HardwareVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortHardwareVersion), 5)
            m_SoftwareVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortSoftwareVersion), 5)
            m_HWVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortHardwareVersion), 5)
            m_FWVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortSoftwareVersion), 5)

            m_HardwareVersion = m_HardwareVersion.Insert(m_HardwareVersion.Length - 1, ".")
            m_HardwareVersion = m_HardwareVersion.Insert(m_HardwareVersion.Length - 4, ".")
            m_SoftwareVersion = m_SoftwareVersion.Insert(m_SoftwareVersion.Length - 1, ".")
            m_SoftwareVersion = m_SoftwareVersion.Insert(m_SoftwareVersion.Length - 4, ".")
        Else
            ' Only the dotted display versions get this placeholder; m_HWVersion and m_FWVersion
            ' are not assigned on this path.
            m_HardwareVersion = "00.00.0"
            m_SoftwareVersion = "00.00.0"
        End If

        m_OEMCode = ""

        ' Rows are added only while bGetSet is True; otherwise the reply only updates the m_
        ' fields.
        If bGetSet Then
            If SearchedDataSource.Count = 0 Then
                SearchedDataSource.Add(New ControllerInfo(m_MACAddress, m_DeviceType, "", m_IPAddress, m_GateWay, m_Subnet, m_Port3, m_Port4, m_DevicePassword, "H/W: " & m_HardwareVersion & " - F/W: " & m_SoftwareVersion, m_HWVersion, m_FWVersion, m_OEMCode, "", ""))
                setGridDataSource(SearchedDataSource, Me.lstSearchedDeviceList, Me.gvSearched)
            Else
                Dim _Search As ControllerInfo
                Dim bRet As Boolean = False
                ' The scan marks bRet when the MAC is already listed, so repeat replies from the
                ' same device add no second row.
                For Cnt As Integer = 0 To SearchedDataSource.Count - 1
                    _Search = SearchedDataSource(Cnt)
                    If _Search.MacAddress = m_MACAddress Then
                        bRet = True
                    End If
                Next

                If bRet = False Then
                    ' A new device is appended and the whole list is handed to setGridDataSource
                    ' with the search grid and its view to refresh the display.
                    SearchedDataSource.Add(New ControllerInfo(m_MACAddress, m_DeviceType, "", m_IPAddress, m_GateWay, m_Subnet, m_Port3, m_Port4, m_DevicePassword, "H/W: " & m_HardwareVersion & " - F/W: " & m_SoftwareVersion, m_HWVersion, m_FWVersion, m_OEMCode, "", ""))
                    setGridDataSource(SearchedDataSource, Me.lstSearchedDeviceList, Me.gvSearched)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Parses the longer layout: destination MAC 8-13, IP 22-25, gateway 26-29, subnet 30-33, MAC
    ''' 34-39, server IP 40-43, ports 44-51, type 52-55, password 56-63, versions 64-67, OEM code
    ''' 68-83, module count 84, then 12-byte module records from 85.
    ''' </summary>
    Private Sub DeserializedNew(ByVal buffer() As Byte, ByVal paCMD As String)
        ' There is no length check up front; a null or short buffer raises an exception on the
        ' first bad read, which the Catch at the end turns into a message box.
        Try
            Dim data As DeviceNetworkInfo = New DeviceNetworkInfo
            Dim _BytesAdress() As String
            Dim _BytesMac() As String
            Dim mName As String
            Dim _strOemCode() As String
            For Cnt As Integer = 0 To 5
                data.byteDestMACAdd(Cnt) = buffer(Cnt + 8)
            Next Cnt

            For Cnt As Integer = 0 To 3
                data.byteIP(Cnt) = buffer(Cnt + 14)
            Next Cnt

            ' The displayed IP comes from bytes 22-25, because this loop writes byteIP after the
            ' earlier loop.
            For Cnt As Integer = 0 To 3
                data.byteIP(Cnt) = buffer(Cnt + 22)
                data.byteGateway(Cnt) = buffer(Cnt + 26)
                data.byteSubnet(Cnt) = buffer(Cnt + 30)
            Next Cnt

            For Cnt As Integer = 0 To 5
                data.byteMACAdd(Cnt) = buffer(Cnt + 34)
            Next Cnt

            For Cnt As Integer = 0 To 3
                data.byteServerIP(Cnt) = buffer(Cnt + 40)
            Next Cnt

            data.ushortPort1 = BitConverter.ToUInt16(buffer, 44)
            data.ushortPort2 = BitConverter.ToUInt16(buffer, 46)
            data.ushortPort3 = BitConverter.ToUInt16(buffer, 48)
            data.ushortPort4 = BitConverter.ToUInt16(buffer, 50)

            For Cnt As Integer = 0 To 3
                data.byteDeviceType(Cnt) = buffer(Cnt + 52)
            Next Cnt

            For Cnt As Integer = 0 To 7
                data.bytePassword(Cnt) = buffer(Cnt + 56)
            Next Cnt

            data.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 64)
            data.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 66)

            ' Each 255 byte in the 16-byte OEM code is stored as 50, and every other byte is
            ' copied unchanged.
            For Cnt As Integer = 0 To 15
                If buffer(Cnt + 68) = 255 Then
                    data.byteDeviceOEMCode(Cnt) = 50
                Else
                    data.byteDeviceOEMCode(Cnt) = buffer(Cnt + 68)
                End If
            Next Cnt

            data.ushortNewProtocol = 1                                      'New Comms Protocol

            data.ushortExtBoardCount = buffer(84)                           'Add - ExtBoard Info.

            Dim iExtBoardCount As Integer = data.ushortExtBoardCount        'Get Extended Modules Count
            ' The module count from byte 84 is capped to the number of whole 12-byte records after
            ' byte 85; e.g. a 121-byte buffer allows (121-85)\12 = 3 modules even if byte 84 says
            ' 5, so no record read runs past the end.
            If iExtBoardCount > (buffer.Length - 85) \ 12 Then
                iExtBoardCount = (buffer.Length - 85) \ 12
            End If
            If iExtBoardCount > 0 Then
                ' ReDim with the count as upper bound creates count+1 elements; only indexes 0 to
                ' count-1 are filled.
                ReDim data.ushortExtBoardType(iExtBoardCount)               'Initialize Extended Modules Info Array
                ReDim data.ushortExtBoardIndex(iExtBoardCount)
                ReDim data.ushortExtBoardAddr(iExtBoardCount)
                ReDim data.ushortExtBoardBaudRate(iExtBoardCount)
                ReDim data.ushortExtBoardHardwareVer(iExtBoardCount)
                ReDim data.ushortExtBoardFirmwareVer(iExtBoardCount)
                For Cnt As Integer = 0 To iExtBoardCount - 1
                    ' Record layout relative to its start: type +0, index +1, address +3, 32-bit
                    ' baud rate +4 to +7, hardware version +8 to +9, firmware version +10 to +11;
                    ' byte +2 is not read.
                    data.ushortExtBoardType(Cnt) = buffer((Cnt * 12) + 85)  'Get Extended Modules Type
                    data.ushortExtBoardIndex(Cnt) = buffer((Cnt * 12) + 86)
                    data.ushortExtBoardAddr(Cnt) = buffer((Cnt * 12) + 88)
                    data.ushortExtBoardBaudRate(Cnt) = BitConverter.ToUInt32(buffer, (Cnt * 12) + 89)
                    data.ushortExtBoardHardwareVer(Cnt) = BitConverter.ToUInt16(buffer, (Cnt * 12) + 93)
                    data.ushortExtBoardFirmwareVer(Cnt) = BitConverter.ToUInt16(buffer, (Cnt * 12) + 95)
                Next Cnt
            End If

            ReDim _BytesAdress(3)
            For Cnt As Integer = 0 To 3
                _BytesAdress(Cnt) = Convert.ToString(data.byteIP(Cnt))
            Next
            m_IPAddress = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

            ReDim _BytesAdress(3)
            For Cnt As Integer = 0 To 3
                _BytesAdress(Cnt) = Convert.ToString(data.byteGateway(Cnt))
            Next
            m_GateWay = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

            ReDim _BytesAdress(3)
            For Cnt As Integer = 0 To 3
                _BytesAdress(Cnt) = Convert.ToString(data.byteSubnet(Cnt))
            Next
            m_Subnet = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

            ReDim _BytesMac(5)
            For Cnt As Integer = 0 To 5
                _BytesMac(Cnt) = Convert.ToString(Hex(data.byteMACAdd(Cnt)))
            Next Cnt
            m_MACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", _
                IIf(_BytesMac(0).Length = 1, "0" & _BytesMac(0), _BytesMac(0)), _
                IIf(_BytesMac(1).Length = 1, "0" & _BytesMac(1), _BytesMac(1)), _
                IIf(_BytesMac(2).Length = 1, "0" & _BytesMac(2), _BytesMac(2)), _
                IIf(_BytesMac(3).Length = 1, "0" & _BytesMac(3), _BytesMac(3)), _
                IIf(_BytesMac(4).Length = 1, "0" & _BytesMac(4), _BytesMac(4)), _
                IIf(_BytesMac(5).Length = 1, "0" & _BytesMac(5), _BytesMac(5)))

            ReDim _BytesAdress(3)
            For Cnt As Integer = 0 To 3
                _BytesAdress(Cnt) = Convert.ToString(data.byteServerIP(Cnt))
            Next
            m_ServerIP = String.Format("{0}.{1}.{2}.{3}", _BytesAdress(0), _BytesAdress(1), _BytesAdress(2), _BytesAdress(3))

            m_Port1 = Convert.ToString(data.ushortPort1)
            m_Port2 = Convert.ToString(data.ushortPort2)
            m_Port3 = Convert.ToString(data.ushortPort3)
            m_Port4 = Convert.ToString(data.ushortPort4)

            ReDim _BytesMac(3)
            For Cnt As Integer = 0 To 3
                _BytesMac(Cnt) = Convert.ToString(Chr(data.byteDeviceType(Cnt)))
            Next Cnt
            m_DeviceType = _BytesMac(0) & _BytesMac(1) & _BytesMac(2) & _BytesMac(3)
            m_DeviceType = Replace(m_DeviceType, " ", "")
            If Trim(m_DeviceType) = "CD4X" Or Trim(m_DeviceType) = "D4X" Then
                m_DeviceType = "VC4"
            ElseIf Trim(m_DeviceType) = "CD2X" Or Trim(m_DeviceType) = "D2X" Then
                m_DeviceType = "VC2M"
            ElseIf Trim(m_DeviceType) = "CD8X" Or Trim(m_DeviceType) = "D8X" Then
                m_DeviceType = "VC8"
            ElseIf Trim(m_DeviceType) = "CD2S" Or Trim(m_DeviceType) = "D2S" Then
                m_DeviceType = "VC2"
            End If

            ReDim _BytesMac(7)
            For Cnt As Integer = 0 To 7
                _BytesMac(Cnt) = Convert.ToString(Chr(data.bytePassword(Cnt)))
            Next Cnt
            m_DevicePassword = _BytesMac(0) & _BytesMac(1) & _BytesMac(2) & _BytesMac(3) & _BytesMac(4) & _BytesMac(5) & _BytesMac(6) & _BytesMac(7)

            ' Same five-digit XX.XX.X formatting as in Deserialized, but here versions are always
            ' read because this layout always includes them.
            m_HardwareVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortHardwareVersion), 5)
            m_SoftwareVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortSoftwareVersion), 5)
            m_HWVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortHardwareVersion), 5)
            m_FWVersion = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortSoftwareVersion), 5)

            m_HardwareVersion = m_HardwareVersion.Insert(m_HardwareVersion.Length - 1, ".")
            m_HardwareVersion = m_HardwareVersion.Insert(m_HardwareVersion.Length - 4, ".")
            m_SoftwareVersion = m_SoftwareVersion.Insert(m_SoftwareVersion.Length - 1, ".")
            m_SoftwareVersion = m_SoftwareVersion.Insert(m_SoftwareVersion.Length - 4, ".")

            ReDim _strOemCode(15)
            m_OEMCode = ""
            ' The 16 OEM bytes become characters and are concatenated, so m_OEMCode is always 16
            ' characters long.
            For Cnt As Integer = 0 To 15
                _strOemCode(Cnt) = Convert.ToString(Chr(data.byteDeviceOEMCode(Cnt)))
                m_OEMCode = m_OEMCode & _strOemCode(Cnt)
            Next Cnt

            m_NewProtocol = "V"

            If iExtBoardCount > 0 Then
                ReDim m_ExtBoardType(iExtBoardCount)                                'Initialize Extended Modules Info Array
                ReDim m_ExtBoardIndex(iExtBoardCount)
                ReDim m_ExtBoardAddr(iExtBoardCount)
                ReDim m_ExtBoardBaudRate(iExtBoardCount)
                ReDim m_ExtBoardHWVer(iExtBoardCount)
                ReDim m_ExtBoardFWVer(iExtBoardCount)
                For Cnt As Integer = 0 To iExtBoardCount - 1
                    ' Module type codes map to names, with 240 to 242 giving the "_BL" names; any
                    ' other code leaves that entry as Nothing from the ReDim above.
                    Select Case data.ushortExtBoardType(Cnt)                        'Set Extended Modules Type Name
                        Case CUShort("0")
                            m_ExtBoardType(Cnt) = "AE16"
                        Case CUShort("1")
                            m_ExtBoardType(Cnt) = "RE16"
                        Case CUShort("2")
                            m_ExtBoardType(Cnt) = "PERI"
                        Case CUShort("240")
                            m_ExtBoardType(Cnt) = "AE16_BL"
                        Case CUShort("241")
                            m_ExtBoardType(Cnt) = "RE16_BL"
                        Case CUShort("242")
                            m_ExtBoardType(Cnt) = "PERI_BL"
                    End Select
                    m_ExtBoardIndex(Cnt) = CUInt(data.ushortExtBoardIndex(Cnt))     'Set Extended Modules Index
                    m_ExtBoardAddr(Cnt) = CUInt(data.ushortExtBoardAddr(Cnt))       'Set Extended Modules ID
                    m_ExtBoardBaudRate(Cnt) = CStr(data.ushortExtBoardBaudRate(Cnt)) 'Set Extended Modules BaudRate
                    ' Module versions are formatted like the device versions, e.g. 500 becomes
                    ' "00500" and then "00.50.0".
                    m_ExtBoardHWVer(Cnt) = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortExtBoardHardwareVer(Cnt)), 5)    'Set Extended Modules HW Version
                    m_ExtBoardFWVer(Cnt) = Microsoft.VisualBasic.Right("00000" & Convert.ToString(data.ushortExtBoardFirmwareVer(Cnt)), 5)    'Set Extended Modules FW Version
                    m_ExtBoardHWVer(Cnt) = m_ExtBoardHWVer(Cnt).Insert(m_ExtBoardHWVer(Cnt).Length - 1, ".")
                    m_ExtBoardHWVer(Cnt) = m_ExtBoardHWVer(Cnt).Insert(m_ExtBoardHWVer(Cnt).Length - 4, ".")
                    m_ExtBoardFWVer(Cnt) = m_ExtBoardFWVer(Cnt).Insert(m_ExtBoardFWVer(Cnt).Length - 1, ".")
                    m_ExtBoardFWVer(Cnt) = m_ExtBoardFWVer(Cnt).Insert(m_ExtBoardFWVer(Cnt).Length - 4, ".")
                Next Cnt
            Else
                For Cnt As Integer = 0 To iExtBoardCount - 1
                    m_ExtBoardType(Cnt) = ""
                    m_ExtBoardIndex(Cnt) = ""
                    m_ExtBoardAddr(Cnt) = ""
                    m_ExtBoardBaudRate(Cnt) = ""
                    m_ExtBoardHWVer(Cnt) = "00.00.0"
                    m_ExtBoardFWVer(Cnt) = "00.00.0"
                Next Cnt
            End If

            ' "GNI0" replies feed the search list; any other command string is treated as a reply
            ' about a registered device.
            If paCMD = "GNI0" Then
                mName = ""
                If SearchedDataSource.Count = 0 Then

                    ' This layout passes an empty name and "V" as the last two ControllerInfo
                    ' arguments, where Deserialized passes two empty strings.
                    SearchedDataSource.Add(New ControllerInfo(m_MACAddress, m_DeviceType, "", m_IPAddress, m_GateWay, m_Subnet, m_Port3, m_Port4, m_DevicePassword, "H/W: " & m_HardwareVersion & " - F/W: " & m_SoftwareVersion, m_HWVersion, m_FWVersion, m_OEMCode, mName, "V"))
                    setGridDataSource(SearchedDataSource, Me.lstSearchedDeviceList, Me.gvSearched)
                Else
                    Dim _Search As ControllerInfo
                    Dim bRet As Boolean = False
                    ' The scan stops at the first row with the same MAC, in which case nothing is
                    ' added.
                    For Cnt As Integer = 0 To SearchedDataSource.Count - 1
                        _Search = SearchedDataSource(Cnt)

                        If _Search.MacAddress = m_MACAddress Then
                            If paCMD = "GNI0" Then
                                bRet = True
                                Exit For

                            Else
                                SearchedDataSource.RemoveAt(Cnt)
                                bRet = False
                                Exit For
                            End If
                        End If
                    Next

                    If bRet = False Then
                        SearchedDataSource.Add(New ControllerInfo(m_MACAddress, m_DeviceType, "", m_IPAddress, m_GateWay, m_Subnet, m_Port3, m_Port4, m_DevicePassword, "H/W: " & m_HardwareVersion & " - F/W: " & m_SoftwareVersion, m_HWVersion, m_FWVersion, m_OEMCode, mName, "V"))
                        setGridDataSource(SearchedDataSource, Me.lstSearchedDeviceList, Me.gvSearched)
                    End If

                End If
            Else
                ' For non-"GNI0" replies the device is looked up in RegistedDataSource by MAC, and
                ' its current settings are copied into the m_Modified fields; the search list is
                ' left untouched.
                mName = "v"
                Dim bFind As Boolean = False
                If RegistedDataSource.Count = 0 Then
                    bFind = False
                Else
                    For Cnt As Integer = 0 To RegistedDataSource.Count - 1
                        Dim _Search As ControllerInfo
                        _Search = RegistedDataSource(Cnt)

                        ' The m_Modified fields change only when a registered row matches;
                        ' otherwise they keep their previous values.
                        If _Search.MacAddress = m_MACAddress Then
                            m_ModifiedMacAddress = m_MACAddress
                            m_ModifiedIPAddress = m_IPAddress
                            m_ModifiedSubnetmask = m_Subnet
                            m_ModifiedGateway = m_GateWay
                            m_ModifiedPort = m_Port3
                            m_ModifiedWebPort = m_Port4
                            m_ModifiedPassword = m_DevicePassword

                            bFind = True
                            Exit For
                        End If
                    Next
                End If
            End If


        Catch ex As Exception
            ' Any parse or list error, including reads past the end of a short buffer, is reported
            ' to the user instead of propagating to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Information, "VantagePoint")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the MAC in column 0 of the focused search row matches column 0 of any row
    ''' in the registered grid; the matching row is also selected so the user can see it.
    ''' </summary>
    Private Function bDuplicateDeviceItem() As Boolean
        Dim tcount As Integer = gvRegisted1.RowCount
        Dim tmpMAc As String = gvSearched.GetRowCellValue(gvSearched.FocusedRowHandle, gvSearched.Columns(0)).ToString
        Dim tDevMac As String
        ' GetRowHandle converts each visible index into the handle that GetRowCellValue expects,
        ' so the scan follows the grid's current row order.
        For Cnt As Integer = 0 To tcount - 1
            tDevMac = gvRegisted1.GetRowCellValue(gvRegisted1.GetRowHandle(Cnt), gvRegisted1.Columns(0)).ToString
            If tmpMAc = tDevMac Then
                ' The scan stops at the first match, so only one registered row is ever selected.
                gvRegisted1.SelectRow(gvRegisted1.GetRowHandle(Cnt))
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Polls the receive deadline; once tmExpired has passed, the receive thread and UDP client are
    ''' shut down and the search and set buttons are enabled again.
    ''' </summary>
    Private Sub tmrUDPReceiveExpire_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUDPReceiveExpire.Tick
        Dim dtmNow As Date = Now
        ' The timer is stopped before the check and restarted only while the deadline is still
        ' ahead, so the shutdown branch runs once.
        tmrUDPReceiveExpire.Stop()
        If dtmNow > tmExpired Then
            ' The receive thread is aborted before the client is closed.
            StartReceive.Abort()
            myUDPClient.Close()

            tmrUDPReceiveExpire.Enabled = False
            btnSearchDevice.Enabled = True
            btnSetDeviceNetwork.Enabled = True
        Else
            ' Restarting keeps polling until the next tick falls after tmExpired.
            tmrUDPReceiveExpire.Start()
        End If
    End Sub

End Class
