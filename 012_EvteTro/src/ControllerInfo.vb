''' <summary>
''' Holds the settings of one controller device as plain strings: network values such as the
''' address, gateway, mask and ports, plus type, password, version, code and flag fields. The
''' constructor takes all fifteen values by position and copies each into its own private field,
''' with no parsing, trimming or validation, so null, empty or malformed text is stored as passed.
''' Each property reads or replaces its field directly, so an instance can change after
''' construction, and ports or versions stay text that callers must convert themselves. Because
''' every parameter is a string, passing two arguments in the wrong order still compiles and
''' silently swaps those values.
''' </summary>
Class ControllerInfo
    Public Sub New(ByVal MacAddress As String, ByVal DeviceType As String, ByVal DoorControlType As String _
    , ByVal IPAddress As String, ByVal Gateway As String, ByVal SubnetMask As String, ByVal Port As String _
    , ByVal WebPort As String, ByVal Password As String, ByVal DeviceVersion As String, ByVal HWVersion As String _
    , ByVal FWVersion As String, ByVal OEMCode As String, ByVal Modified As String, ByVal NewProtocol As String)
        _MacAddress = MacAddress
        _DeviceType = DeviceType
        _DoorControlType = DoorControlType
        _IPAddress = IPAddress
        _Gateway = Gateway
        _SubnetMask = SubnetMask
        _Port = Port
        _WebPort = WebPort
        _Password = Password
        _DeviceVersion = DeviceVersion
        _HWVersion = HWVersion
        _FWVersion = FWVersion
        _OEMCode = OEMCode
        _Modified = Modified
        _NewProtocol = NewProtocol
    End Sub
    Private _MacAddress As String
    Public Property MacAddress As String

        Get
            Return _MacAddress
        End Get
        Set(value As String)
            _MacAddress = value
        End Set
    End Property
    Private _DeviceType As String
    Public Property DeviceType As String

        Get
            Return _DeviceType
        End Get
        Set(ByVal value As String)
            _DeviceType = value
        End Set
    End Property
    Private _DoorControlType As String
    Public Property DoorControlType As String

        Get
            Return _DoorControlType
        End Get
        Set(ByVal value As String)
            _DoorControlType = value
        End Set
    End Property
    Private _IPAddress As String
    Public Property IPAddress As String
        Get
            Return _IPAddress
        End Get
        Set(ByVal value As String)
            _IPAddress = value
        End Set
    End Property
    Private _Gateway As String
    Public Property Gateway As String

        Get
            Return _Gateway
        End Get
        Set(ByVal value As String)
            _Gateway = value
        End Set
    End Property
    Private _SubnetMask As String
    Public Property SubnetMask As String

        Get
            Return _SubnetMask
        End Get
        Set(ByVal value As String)
            _SubnetMask = value
        End Set
    End Property
    Private _Port As String
    Public Property Port As String

        Get
            Return _Port
        End Get
        Set(ByVal value As String)
            _Port = value
        End Set
    End Property
    Private _WebPort As String
    Public Property WebPort As String
        Get
            Return _WebPort
        End Get
        Set(ByVal value As String)
            _WebPort = value
        End Set
    End Property
    Private _Password As String
    Public Property Password As String

        Get
            Return _Password
        End Get
        Set(ByVal value As String)
            _Password = value
        End Set
    End Property
    Private _DeviceVersion As String
    Public Property DeviceVersion As String

        Get
            Return _DeviceVersion
        End Get
        Set(ByVal value As String)
            _DeviceVersion = value
        End Set
    End Property

    Private _HWVersion As String
    Public Property HWVersion As String

        Get
            Return _HWVersion
        End Get
        Set(value As String)
            _HWVersion = value
        End Set
    End Property
    Private _FWVersion As String
    Public Property FWVersion As String
        Get
            Return _FWVersion
        End Get
        Set(ByVal value As String)
            _FWVersion = value
        End Set
    End Property
    Private _OEMCode As String
    Public Property OEMCode As String
        Get
            Return _OEMCode
        End Get
        Set(ByVal value As String)
            _OEMCode = value
        End Set
    End Property
    Private _Modified As String
    Public Property Modified As String
        Get
            Return _Modified
        End Get
        Set(ByVal value As String)
            _Modified = value
        End Set
    End Property
    Private _NewProtocol As String
    Public Property NewProtocol As String
        Get
            Return _NewProtocol
        End Get
        Set(ByVal value As String)
            _NewProtocol = value
        End Set
    End Property
End Class
