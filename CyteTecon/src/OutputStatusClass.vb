' An output (or a door lock) and its live status, as the monitors (008, 016) list them in their grids.
''' <summary>
''' Plain holder for one output and its status, all as strings with no checks.
''' </summary>
Public Class OutputStatusClass
    ''' <summary>
    ''' These are the same four leading fields as the door and input holders, so outputs can be
    ''' matched to the same device and board by exact string comparison.
    ''' </summary>
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ExpBoardType As String
    Private _ExpBoardIndex As String
    ''' <summary>
    ''' OutputID and OutputName are not kept in step with any other store. A renamed output shows
    ''' its old name here until a new object is built or the setter is called.
    ''' </summary>
    Private _OutputID As String
    Private _OutputName As String
    Private _OutputLocationArea As String
    Private _OutputLocationFloor As String
    ''' <summary>
    ''' OutputType holds the type code as text, so comparing it with GlobalVariables.OutputType
    ''' needs a conversion. For example, when the text is "1", CInt(OutputType) = OutputType.Door is
    ''' True. CInt throws on empty text.
    ''' </summary>
    Private _OutputType As String
    Private _OutputStatus As String

    ''' <summary>
    ''' All ten arguments are Strings taken by position, so keep callers in this exact order.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, _
               ByVal ExpBoardType As String, ByVal ExpBoardIndex As String, _
               ByVal OutputID As String, ByVal OutputName As String, _
               ByVal OutputLocationArea As String, ByVal OutputLocationFloor As String, _
               ByVal OutputType As String, ByVal OutputStatus As String)
        ' Each argument is stored as given, with no trimming, so spaces around a name or ID remain
        ' and affect later comparisons.
        _SystemWorkID = SystemWorkID
        _DeviceID = DeviceID
        _ExpBoardType = ExpBoardType
        _ExpBoardIndex = ExpBoardIndex
        _OutputID = OutputID
        _OutputName = OutputName
        _OutputLocationArea = OutputLocationArea
        _OutputLocationFloor = OutputLocationFloor
        _OutputType = OutputType
        _OutputStatus = OutputStatus

    End Sub

    ''' <summary>
    ''' These are plain pass-through properties with no change notification, so a grid bound to
    ''' these objects picks up a changed value only when it refreshes.
    ''' </summary>
    Public Property SystemWorkID() As String
        Get
            Return _SystemWorkID
        End Get
        Set(ByVal value As String)
            _SystemWorkID = value
        End Set
    End Property

    Public Property DeviceID() As String
        Get
            Return _DeviceID
        End Get
        Set(ByVal value As String)
            _DeviceID = value
        End Set
    End Property

    Public Property ExpBoardType() As String
        Get
            Return _ExpBoardType
        End Get
        Set(ByVal value As String)
            _ExpBoardType = value
        End Set
    End Property

    Public Property ExpBoardIndex() As String
        Get
            Return _ExpBoardIndex
        End Get
        Set(ByVal value As String)
            _ExpBoardIndex = value
        End Set
    End Property

    Public Property OutputID() As String
        Get
            Return _OutputID
        End Get
        Set(ByVal value As String)
            _OutputID = value
        End Set
    End Property

    Public Property OutputName() As String
        Get
            Return _OutputName
        End Get
        Set(ByVal value As String)
            _OutputName = value
        End Set
    End Property

    Public Property OutputLocationArea() As String
        Get
            Return _OutputLocationArea
        End Get
        Set(ByVal value As String)
            _OutputLocationArea = value
        End Set
    End Property

    Public Property OutputLocationFloor() As String
        Get
            Return _OutputLocationFloor
        End Get
        Set(ByVal value As String)
            _OutputLocationFloor = value
        End Set
    End Property

    Public Property OutputType() As String
        Get
            Return _OutputType
        End Get
        Set(ByVal value As String)
            _OutputType = value
        End Set
    End Property

    ''' <summary>
    ''' Setting OutputStatus replaces only the live state, leaving the output's identity, place and
    ''' type as they were built.
    ''' </summary>
    Public Property OutputStatus() As String
        Get
            Return _OutputStatus
        End Get
        Set(ByVal value As String)
            _OutputStatus = value
        End Set
    End Property
End Class
