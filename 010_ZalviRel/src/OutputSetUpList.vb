''' <summary>
''' Carries seven string settings for a single output: its name, area and floor, mode, ON and OFF
''' times, and an operation count. Each value is set by the constructor or a setter and returned
''' as-is by its getter, with no parsing. Unlike the other classes here, it has no SystemWorkID or
''' DeviceID, so nothing in the object itself links it to one.
''' </summary>
Class OutputSetUpList
    Private _OutputName As String
    Private _OutputLocationArea As String
    Private _OutputLocationFloor As String
    Private _OutputMode As String
    Private _OutputONTime As String
    Private _OutputOFFTime As String
    Private _OutputOperationCount As String
    ''' <summary>
    ''' Every parameter is a String and is assigned in declaration order. A caller holding times or
    ''' counts as other types must turn them into text first.
    ''' </summary>
    Public Sub New(ByVal OutputName As String, ByVal OutputLocationArea As String, ByVal OutputLocationFloor As String, ByVal OutputMode As String, ByVal OutputONTime As String, ByVal OutputOFFTime As String, ByVal OutputOperationCount As String)
        _OutputName = OutputName
        _OutputLocationArea = OutputLocationArea
        _OutputLocationFloor = OutputLocationFloor
        _OutputMode = OutputMode
        _OutputONTime = OutputONTime
        _OutputOFFTime = OutputOFFTime
        _OutputOperationCount = OutputOperationCount
    End Sub
    Public Property OutputName() As String
        Get
            Return _OutputName
        End Get
        Set(value As String)
            _OutputName = value
        End Set
    End Property
    Public Property OutputLocationArea() As String
        Get
            Return _OutputLocationArea
        End Get
        Set(value As String)
            _OutputLocationArea = value
        End Set
    End Property
    Public Property OutputLocationFloor() As String
        Get
            Return _OutputLocationFloor
        End Get
        Set(value As String)
            _OutputLocationFloor = value
        End Set
    End Property
    Public Property OutputMode() As String
        Get
            Return _OutputMode
        End Get
        Set(value As String)
            _OutputMode = value
        End Set
    End Property
    ''' <summary>
    ''' The ON and OFF times are stored as raw text. No format or range is checked here, and nothing
    ''' requires the ON time to come before the OFF time.
    ''' </summary>
    Public Property OutputONTime() As String
        Get
            Return _OutputONTime
        End Get
        Set(value As String)
            _OutputONTime = value
        End Set
    End Property
    Public Property OutputOFFTime() As String
        Get
            Return _OutputOFFTime
        End Get
        Set(value As String)
            _OutputOFFTime = value
        End Set
    End Property
    ''' <summary>
    ''' The count is a String, not a number. No zero, negative or overflow check applies, and any
    ''' arithmetic needs the caller to convert it first.
    ''' </summary>
    Public Property OutputOperationCount() As String
        Get
            Return _OutputOperationCount
        End Get
        Set(value As String)
            _OutputOperationCount = value
        End Set
    End Property

End Class
