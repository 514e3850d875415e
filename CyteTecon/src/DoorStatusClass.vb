' A door and its live status, as the monitors (008, 016) list them in their grids.
''' <summary>
''' Plain holder for one door and its status, all as strings with no checks.
''' </summary>
Public Class DoorStatusClass
    ''' <summary>
    ''' The first four fields locate the hardware the door sits on. InputStatusClass and
    ''' OutputStatusClass open with the same four, so rows of all three classes can be matched to
    ''' one device and board by comparing these strings exactly, where "1" and "01" do not match.
    ''' </summary>
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ExpBoardType As String
    Private _ExpBoardIndex As String

    ''' <summary>
    ''' These fields describe the door itself: its identity, its place, and the readers, exit,
    ''' contact and relay it is tied to, each kept as the text handed in.
    ''' </summary>
    Private _DoorID As String
    Private _DoorName As String
    Private _DoorLocationArea As String
    Private _DoorLocationFloor As String
    Private _DoorEntryReader As String
    Private _DoorExitReader As String
    Private _DoorExit As String
    Private _DoorContact As String
    Private _DoorRelay As String

    ''' <summary>
    ''' The live-state fields are held apart from the configuration above. Like every field here
    ''' they accept any text, so Nothing or an empty string passed in is stored as it is, and
    ''' readers of these properties must handle both.
    ''' </summary>
    Private _DoorContactStatus As String
    Private _DoorRelayStatus As String

    Private _DoorStatus As String
    Private _DoorArmStatus As String

    ''' <summary>
    ''' All seventeen arguments are Strings taken by position, so a swapped pair compiles and lands
    ''' in the wrong fields.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, _
               ByVal ExpBoardType As String, ByVal ExpBoardIndex As String, _
               ByVal DoorID As String, ByVal DoorName As String, ByVal DoorLocationArea As String, ByVal DoorLocationFloor As String, _
               ByVal DoorEntryReader As String, ByVal DoorExitReader As String, _
               ByVal DoorExit As String, ByVal DoorContact As String, ByVal DoorRelay As String, _
               ByVal DoorContactStatus As String, ByVal DoorRelayStatus As String, _
               ByVal DoorStatus As String, ByVal DoorArmStatus As String)

        ' The constructor only copies each argument into its field. It does no lookup and no
        ' conversion, so a value is never checked against the device it names.
        _SystemWorkID = SystemWorkID
        _DeviceID = DeviceID
        _ExpBoardType = ExpBoardType
        _ExpBoardIndex = ExpBoardIndex

        _DoorID = DoorID
        _DoorName = DoorName
        _DoorLocationArea = DoorLocationArea
        _DoorLocationFloor = DoorLocationFloor

        _DoorEntryReader = DoorEntryReader
        _DoorExitReader = DoorExitReader
        _DoorExit = DoorExit
        _DoorContact = DoorContact
        _DoorRelay = DoorRelay

        _DoorContactStatus = DoorContactStatus
        _DoorRelayStatus = DoorRelayStatus

        _DoorStatus = DoorStatus
        _DoorArmStatus = DoorArmStatus

    End Sub

    ''' <summary>
    ''' Each property reads and writes its field straight through, with no check and no change
    ''' notification. A grid bound to a list of these objects shows a changed value only after it is
    ''' refreshed.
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

    Public Property DoorID() As String
        Get
            Return _DoorID
        End Get
        Set(ByVal value As String)
            _DoorID = value
        End Set
    End Property

    Public Property DoorName() As String
        Get
            Return _DoorName
        End Get
        Set(ByVal value As String)
            _DoorName = value
        End Set
    End Property

    Public Property DoorLocationArea() As String
        Get
            Return _DoorLocationArea
        End Get
        Set(ByVal value As String)
            _DoorLocationArea = value
        End Set
    End Property

    Public Property DoorLocationFloor() As String
        Get
            Return _DoorLocationFloor
        End Get
        Set(ByVal value As String)
            _DoorLocationFloor = value
        End Set
    End Property

    Public Property DoorEntryReader() As String
        Get
            Return _DoorEntryReader
        End Get
        Set(ByVal value As String)
            _DoorEntryReader = value
        End Set
    End Property

    Public Property DoorExitReader() As String
        Get
            Return _DoorExitReader
        End Get
        Set(ByVal value As String)
            _DoorExitReader = value
        End Set
    End Property

    Public Property DoorExit() As String
        Get
            Return _DoorExit
        End Get
        Set(ByVal value As String)
            _DoorExit = value
        End Set
    End Property

    Public Property DoorContact() As String
        Get
            Return _DoorContact
        End Get
        Set(ByVal value As String)
            _DoorContact = value
        End Set
    End Property

    Public Property DoorRelay() As String
        Get
            Return _DoorRelay
        End Get
        Set(ByVal value As String)
            _DoorRelay = value
        End Set
    End Property

    ''' <summary>
    ''' The status setters let a caller overwrite a door's live state in place, keeping every other
    ''' field, instead of rebuilding the object with all seventeen arguments.
    ''' </summary>
    Public Property DoorContactStatus() As String
        Get
            Return _DoorContactStatus
        End Get
        Set(ByVal value As String)
            _DoorContactStatus = value
        End Set
    End Property

    Public Property DoorRelayStatus() As String
        Get
            Return _DoorRelayStatus
        End Get
        Set(ByVal value As String)
            _DoorRelayStatus = value
        End Set
    End Property

    ''' <summary>
    ''' DoorStatus and DoorArmStatus are stored separately from the contact and relay states.
    ''' Nothing here derives one from another, so whoever sets one must also set any others that
    ''' should agree with it.
    ''' </summary>
    Public Property DoorStatus() As String
        Get
            Return _DoorStatus
        End Get
        Set(ByVal value As String)
            _DoorStatus = value
        End Set
    End Property

    Public Property DoorArmStatus() As String
        Get
            Return _DoorArmStatus
        End Get
        Set(ByVal value As String)
            _DoorArmStatus = value
        End Set
    End Property


End Class
