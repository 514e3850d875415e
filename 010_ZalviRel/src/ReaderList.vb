''' <summary>
''' Holds six strings: a SystemWorkID and DeviceID alongside a reader's ID, name, area and floor.
''' These are exactly the first six properties of OutputGroupList, which adds output-group fields on
''' top. Values pass through the constructor or setters unchanged.
''' </summary>
Class ReaderList
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ReaderID As String
    Private _ReaderName As String
    Private _LocationArea As String
    Private _LocationFloor As String
    ''' <summary>
    ''' Each argument is stored as given. Nothing checks that ReaderID is unique or non-empty, so
    ''' two instances may carry the same ID.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, ByVal ReaderID As String, ByVal ReaderName As String, ByVal LocationArea As String, ByVal LocationFloor As String)
        _SystemWorkID = SystemWorkID
        _DeviceID = DeviceID
        _ReaderID = ReaderID
        _ReaderName = ReaderName
        _LocationArea = LocationArea
        _LocationFloor = LocationFloor
    End Sub
    Public Property SystemWorkID() As String
        Get
            Return _SystemWorkID
        End Get
        Set(value As String)
            _SystemWorkID = value
        End Set
    End Property
    Public Property DeviceID() As String
        Get
            Return _DeviceID
        End Get
        Set(value As String)
            _DeviceID = value
        End Set
    End Property
    Public Property ReaderID() As String
        Get
            Return _ReaderID
        End Get
        Set(value As String)
            _ReaderID = value
        End Set
    End Property
    Public Property ReaderName() As String
        Get
            Return _ReaderName
        End Get
        Set(value As String)
            _ReaderName = value
        End Set
    End Property
    Public Property LocationArea() As String
        Get
            Return _LocationArea
        End Get
        Set(value As String)
            _LocationArea = value
        End Set
    End Property
    ''' <summary>
    ''' The floor is text, not a number. Comparing or sorting on it works on the characters unless
    ''' the caller converts it first.
    ''' </summary>
    Public Property LocationFloor() As String
        Get
            Return _LocationFloor
        End Get
        Set(value As String)
            _LocationFloor = value
        End Set
    End Property
End Class
