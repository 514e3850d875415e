''' <summary>
''' Holds one device's communication record as eight plain strings. The constructor fills all eight
''' fields once, and each property afterwards reads or overwrites one field. No member validates,
''' parses or converts a value, so Nothing, empty or malformed text is stored and returned exactly
''' as given. The fields are independent, and the class raises no change notification. Code that
''' binds to or caches these objects sees an update only when it reads the property again.
''' </summary>
Public Class CommStatusClass
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _DeviceName As String
    Private _DeviceIP As String
    Private _DeviceType As String
    Private _ConnectionStatus As String
    Private _CommunicationStatus As String
    Private _CommActivated As String

    ''' <summary>
    ''' The arguments are positional and all of type String. Passing two of them in the wrong order
    ''' still compiles and stores each value under the other property, so callers must match this
    ''' order exactly.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, _
                   ByVal DeviceName As String, ByVal DeviceIP As String, _
                   ByVal DeviceType As String, ByVal ConnectionStatus As String, _
                   ByVal CommunicationStatus As String, ByVal CommActivated As String)
        _SystemWorkID = SystemWorkID
        _DeviceID = DeviceID
        _DeviceName = DeviceName
        _DeviceIP = DeviceIP
        _DeviceType = DeviceType
        _ConnectionStatus = ConnectionStatus
        _CommunicationStatus = CommunicationStatus
        _CommActivated = CommActivated
    End Sub
 
    Public Property SystemWorkID() As String 
        Get
            Return _SystemWorkID
        End Get
        Set(ByVal val As String)
            _SystemWorkID = val

        End Set
    End Property

    Public Property DeviceID() As String
        Get
            Return _DeviceID
        End Get
        Set(ByVal val As String)
            _DeviceID = val
        End Set
    End Property

    Public Property DeviceName() As String
        Get
            Return _DeviceName
        End Get
        Set(ByVal val As String)
            _DeviceName = val
        End Set
    End Property

    Public Property DeviceIP() As String
        Get
            Return _DeviceIP
        End Get
        Set(ByVal val As String)
            _DeviceIP = val
        End Set
    End Property

    Public Property DeviceType() As String
        Get
            Return _DeviceType
        End Get
        Set(ByVal val As String)
            _DeviceType = val
        End Set
    End Property

    Public Property ConnectionStatus() As String
        Get
            Return _ConnectionStatus
        End Get
        Set(ByVal val As String)
            _ConnectionStatus = val
        End Set
    End Property

    Public Property CommunicationStatus() As String
        Get
            Return _CommunicationStatus
        End Get
        Set(ByVal val As String)
            _CommunicationStatus = val
        End Set
    End Property
    ''' <summary>
    ''' Like the other setters, this one accepts any string, including Nothing, with no check
    ''' against a set of allowed values.
    ''' </summary>
    Public Property CommActivated() As String
        Get
            Return _CommActivated
        End Get
        Set(ByVal val As String)
            _CommActivated = val
        End Set
    End Property

End Class
