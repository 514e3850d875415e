''' <summary>
''' Holds ten string values for one row: the first six match the properties of ReaderList, and the
''' last four follow the shape of OutputSetUpListOfOutputGroup, with SystemWorkID and DeviceID
''' replaced by separate OutputSetUp-prefixed IDs. Values enter through the constructor or the
''' property setters and come back unchanged through the getters. Nothing is validated, parsed or
''' derived, so any consumer must interpret the strings itself.
''' </summary>
Class OutputGroupList
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ReaderID As String
    Private _ReaderName As String
    Private _LocationArea As String
    Private _LocationFloor As String
    ''' <summary>
    ''' This and _OutputSetUpDeviceID are kept apart from _SystemWorkID and _DeviceID, and nothing
    ''' here requires the two pairs to agree.
    ''' </summary>
    Private _OutputSetUpSystemWorkID As String
    Private _OutputSetUpDeviceID As String
    Private _OutputGroupSetUpID As String
    Private _OutputGroupSetUpName As String
    ''' <summary>
    ''' Arguments are stored in order, and every one is a String. Swapping two of them at a call
    ''' site still compiles but files the values under the wrong properties. Nulls are kept as
    ''' given.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, ByVal ReaderID As String, ByVal ReaderName As String, ByVal LocationArea As String, ByVal LocationFloor As String, ByVal OutputSetUpSystemWorkID As String, ByVal OutputSetUpDeviceID As String, ByVal OutputGroupSetUpID As String, ByVal OutputGroupSetUpName As String)
        _SystemWorkID = SystemWorkID
        _DeviceID = DeviceID
        _ReaderID = ReaderID
        _ReaderName = ReaderName
        _LocationArea = LocationArea
        _LocationFloor = LocationFloor
        _OutputSetUpSystemWorkID = OutputSetUpSystemWorkID
        _OutputSetUpDeviceID = OutputSetUpDeviceID
        _OutputGroupSetUpID = OutputGroupSetUpID
        _OutputGroupSetUpName = OutputGroupSetUpName
    End Sub
    ''' <summary>
    ''' Every setter overwrites its field without checks. The object stays mutable after
    ''' construction, so callers sharing one instance see each other's changes.
    ''' </summary>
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
    Public Property LocationFloor() As String
        Get
            Return _LocationFloor
        End Get
        Set(value As String)
            _LocationFloor = value
        End Set
    End Property
    Public Property OutputSetUpSystemWorkID() As String
        Get
            Return _OutputSetUpSystemWorkID
        End Get
        Set(value As String)
            _OutputSetUpSystemWorkID = value
        End Set
    End Property
    Public Property OutputSetUpDeviceID() As String
        Get
            Return _OutputSetUpDeviceID
        End Get
        Set(value As String)
            _OutputSetUpDeviceID = value
        End Set
    End Property
    ''' <summary>
    ''' The group ID and name are independent fields, so changing one does not update the other.
    ''' </summary>
    Public Property OutputGroupSetUpID() As String
        Get
            Return _OutputGroupSetUpID
        End Get
        Set(value As String)
            _OutputGroupSetUpID = value
        End Set
    End Property
    Public Property OutputGroupSetUpName() As String
        Get
            Return _OutputGroupSetUpName
        End Get
        Set(value As String)
            _OutputGroupSetUpName = value
        End Set
    End Property
End Class
