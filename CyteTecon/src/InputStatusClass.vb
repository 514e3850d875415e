' An input and its live status, as the monitors (008, 016) list them in their grids.
''' <summary>
''' Plain holder for one input and its status, all as strings with no checks.
''' </summary>
Public Class InputStatusClass
    ''' <summary>
    ''' The four leading fields match those of DoorStatusClass and OutputStatusClass, so an input
    ''' row can be tied to the same controller and board by exact string comparison.
    ''' </summary>
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ExpBoardType As String
    Private _ExpBoardIndex As String
    Private _InputID As String
    ''' <summary>
    ''' InputStatusType and InputOPType sit between InputID and InputName, in the fields and in the
    ''' constructor alike. The other two classes put the name straight after the ID, so a call
    ''' copied from them would shift values by position.
    ''' </summary>
    Private _InputStatusType As String
    Private _InputOPType As String
    Private _InputName As String
    Private _InputLocationArea As String
    Private _InputLocationFloor As String
    ''' <summary>
    ''' InputType is kept as text, so comparing it with the GlobalVariables.InputType codes needs a
    ''' conversion. For example, when the stored text is "1", CInt(InputType) = InputType.Contact is
    ''' True. CInt throws on empty or non-numeric text.
    ''' </summary>
    Private _InputType As String
    Private _InputStatus As String

    ''' <summary>
    ''' All twelve arguments are Strings taken by position, so keep callers in this exact order.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, _
                   ByVal ExpBoardType As String, ByVal ExpBoardIndex As String, _
                   ByVal InputID As String, ByVal InputStatusType As String, ByVal InputOPType As String, ByVal InputName As String, _
                   ByVal InputLocationArea As String, ByVal InputLocationFloor As String, ByVal InputType As String, ByVal InputStatus As String)
        ' The constructor copies each argument unchanged, so Nothing stays Nothing and a property
        ' may later return Nothing.
        _SystemWorkID = SystemWorkID
        _DeviceID = DeviceID
        _ExpBoardType = ExpBoardType
        _ExpBoardIndex = ExpBoardIndex
        _InputID = InputID
        _InputStatusType = InputStatusType
        _InputOPType = InputOPType
        _InputName = InputName
        _InputLocationArea = InputLocationArea
        _InputLocationFloor = InputLocationFloor
        _InputType = InputType
        _InputStatus = InputStatus
    End Sub

    ''' <summary>
    ''' The properties pass straight through to their fields and raise no change notification, so a
    ''' bound grid shows a new value only after it is refreshed.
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

    Public Property InputID() As String
        Get
            Return _InputID
        End Get
        Set(ByVal value As String)
            _InputID = value
        End Set
    End Property

    Public Property InputStatusType() As String
        Get
            Return _InputStatusType
        End Get
        Set(ByVal value As String)
            _InputStatusType = value
        End Set
    End Property

    Public Property InputOPType() As String
        Get
            Return _InputOPType
        End Get
        Set(ByVal value As String)
            _InputOPType = value
        End Set
    End Property

    Public Property InputName() As String
        Get
            Return _InputName
        End Get
        Set(ByVal value As String)
            _InputName = value
        End Set
    End Property

    Public Property InputLocationArea() As String
        Get
            Return _InputLocationArea
        End Get
        Set(ByVal value As String)
            _InputLocationArea = value
        End Set
    End Property

    Public Property InputLocationFloor() As String
        Get
            Return _InputLocationFloor
        End Get
        Set(ByVal value As String)
            _InputLocationFloor = value
        End Set
    End Property

    Public Property InputType() As String
        Get
            Return _InputType
        End Get
        Set(ByVal value As String)
            _InputType = value
        End Set
    End Property

    ''' <summary>
    ''' Setting InputStatus updates an existing row's live state, while its identity and place
    ''' fields stay as they were built.
    ''' </summary>
    Public Property InputStatus() As String
        Get
            Return _InputStatus
        End Get
        Set(ByVal value As String)
            _InputStatus = value
        End Set
    End Property

End Class
