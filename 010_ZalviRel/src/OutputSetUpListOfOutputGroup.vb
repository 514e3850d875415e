''' <summary>
''' Pairs an output group's ID and name with a SystemWorkID and DeviceID, all four as plain strings.
''' They are set through the constructor or setters and returned unchanged. OutputGroupList has the
''' same four property names, so values can be copied across one to one.
''' </summary>
Class OutputSetUpListOfOutputGroup
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _OutputGroupSetUpID As String
    Private _OutputGroupSetUpName As String
    ''' <summary>
    ''' Arguments come in this order: SystemWorkID, DeviceID, then the group ID and name. All are
    ''' stored without checks, nulls included.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, ByVal OutputGroupSetUpID As String, ByVal OutputGroupSetUpName As String)
        _SystemWorkID = SystemWorkID
        _DeviceID = DeviceID
        _OutputGroupSetUpID = OutputGroupSetUpID
        _OutputGroupSetUpName = OutputGroupSetUpName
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
