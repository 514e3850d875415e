''' <summary>
''' Carries the configuration and live state of a single door as seventeen strings. These cover the
''' IDs tying the door to a system work ID, a device and an expansion board, plus its name and
''' location. They also cover the readers, exit, contact and relay assigned to it, and four status
''' values. The constructor copies each argument into its backing field, and each property
''' afterwards reads or replaces one field with no validation or conversion. Because every value is
''' text, any comparison or ordering done by a caller is a string comparison unless it converts
''' first.
''' </summary>
Public Class DoorStatusClass
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ExpBoardType As String
    Private _ExpBoardIndex As String
    Private _DoorID As String
    Private _DoorName As String
    Private _DoorLocationArea As String
    Private _DoorLocationFloor As String
    Private _DoorEntryReader As String
    Private _DoorExitReader As String
    Private _DoorExit As String
    Private _DoorContact As String
    Private _DoorRelay As String
    Private _DoorContactStatus As String
    Private _DoorRelayStatus As String
    Private _DoorStatus As String
    Private _DoorArmStatus As String

    ''' <summary>
    ''' All seventeen parameters are String and positional, so their order is the only thing keeping
    ''' paired values apart. Swapping DoorEntryReader with DoorExitReader, or DoorContactStatus with
    ''' DoorRelayStatus, compiles and is stored without error.
    ''' </summary>
    Public Sub New(ByVal SystemWorkID As String, ByVal DeviceID As String, _
                   ByVal ExpBoardType As String, ByVal ExpBoardIndex As String, _
                   ByVal DoorID As String, ByVal DoorName As String, _
                   ByVal DoorLocationArea As String, _
                   ByVal DoorLocationFloor As String, _
                   ByVal DoorEntryReader As String, _
                   ByVal DoorExitReader As String, _
                   ByVal DoorExit As String, _
                   ByVal DoorContact As String, _
                   ByVal DoorRelay As String, _
                   ByVal DoorContactStatus As String, _
                    ByVal DoorRelayStatus As String, _
                   ByVal DoorStatus As String, _
                   ByVal DoorArmStatus As String)
        ' Fields are assigned one to one in parameter order. None is trimmed, defaulted or
        ' checked, so every value must be passed explicitly, and Nothing stays Nothing.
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
    ''' This setter and the ones below it overwrite the field directly and raise no change event. A
    ''' grid or list bound to these objects shows a new value only after it reads the item again.
    ''' </summary>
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
    Public Property ExpBoardType() As String 
        Get
            Return _ExpBoardType
        End Get
        Set(ByVal val As String)
            _ExpBoardType = val

        End Set
    End Property
    ''' <summary>
    ''' This value is stored as text, so sorting doors by it compares strings: "10" comes before "2"
    ''' unless the caller converts to a number first.
    ''' </summary>
    Public Property ExpBoardIndex() As String 
        Get
            Return _ExpBoardIndex
        End Get
        Set(ByVal val As String)
            _ExpBoardIndex = val

        End Set
    End Property
    Public Property DoorID() As String 
        Get
            Return _DoorID
        End Get
        Set(ByVal val As String)
            _DoorID = val

        End Set
    End Property
    Public Property DoorName() As String 
        Get
            Return _DoorName
        End Get
        Set(ByVal val As String)
            _DoorName = val

        End Set
    End Property
    Public Property DoorLocationArea() As String 
        Get
            Return _DoorLocationArea
        End Get
        Set(ByVal val As String)
            _DoorLocationArea = val

        End Set
    End Property
    Public Property DoorLocationFloor() As String 
        Get
            Return _DoorLocationFloor
        End Get
        Set(ByVal val As String)
            _DoorLocationFloor = val

        End Set
    End Property
    Public Property DoorEntryReader() As String 
        Get
            Return _DoorEntryReader
        End Get
        Set(ByVal val As String)
            _DoorEntryReader = val

        End Set
    End Property
    Public Property DoorExitReader() As String 
        Get
            Return _DoorExitReader
        End Get
        Set(ByVal val As String)
            _DoorExitReader = val

        End Set
    End Property
    Public Property DoorExit() As String 
        Get
            Return _DoorExit
        End Get
        Set(ByVal val As String)
            _DoorExit = val

        End Set
    End Property
    Public Property DoorContact() As String 
        Get
            Return _DoorContact
        End Get
        Set(ByVal val As String)
            _DoorContact = val

        End Set
    End Property
    Public Property DoorRelay() As String 
        Get
            Return _DoorRelay
        End Get
        Set(ByVal val As String)
            _DoorRelay = val

        End Set
    End Property
    ''' <summary>
    ''' Contact, relay, door and arm status are four separate fields with no link between them.
    ''' Setting one never updates another, so a caller that changes door state must keep them
    ''' consistent itself.
    ''' </summary>
    Public Property DoorContactStatus() As String 
        Get
            Return _DoorContactStatus
        End Get
        Set(ByVal val As String)
            _DoorContactStatus = val

        End Set
    End Property
    Public Property DoorRelayStatus() As String 
        Get
            Return _DoorRelayStatus
        End Get
        Set(ByVal val As String)
            _DoorRelayStatus = val

        End Set
    End Property
    Public Property DoorStatus() As String 
        Get
            Return _DoorStatus
        End Get
        Set(ByVal val As String)
            _DoorStatus = val

        End Set
    End Property
    Public Property DoorArmStatus() As String 
        Get
            Return _DoorArmStatus
        End Get
        Set(ByVal val As String)
            _DoorArmStatus = val

        End Set
    End Property
End Class
