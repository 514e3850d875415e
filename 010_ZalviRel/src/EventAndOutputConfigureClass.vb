''' <summary>
''' Class to information for create local output list
''' </summary>
Class LocalOutputOP
    ''' <summary>
    ''' Every field in this class is a String, so IDs, times and counts are stored as text exactly
    ''' as given. Nothing here parses, trims or validates them, and any caller that needs numbers
    ''' must convert them itself.
    ''' </summary>
    Private _OutputID As String
    Private _OutputName As String
    Private _OutputMode As String
    ''' <summary>
    ''' ONOPTime and OFFOPTime are independent values, and the class does not check that either is
    ''' set or that they agree with OutputMode.
    ''' </summary>
    Private _ONOPTime As String
    Private _OFFOPTime As String
    Private _OPCount As String

    ''' <summary>
    ''' All six parameters are Strings, so passing them in the wrong order still compiles and
    ''' silently stores, for example, a time in OPCount. Argument order must follow the field order
    ''' above. Nothing is rejected, including null or an empty string.
    ''' </summary>
    Sub New(ByVal OutputID As String, ByVal OutputName As String, ByVal OutputMode As String, ByVal ONOPTime As String, ByVal OFFOPTime As String, ByVal OPCount As String)
        _OutputID = OutputID
        _OutputName = OutputName
        _OutputMode = OutputMode
        _ONOPTime = ONOPTime
        _OFFOPTime = OFFOPTime
        _OPCount = OPCount
    End Sub

    ''' <summary>
    ''' Each property is a plain pass-through to its backing field. A value set later replaces what
    ''' the constructor stored, with no checks or change notification.
    ''' </summary>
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
    Public Property OutputMode() As String
        Get
            Return _OutputMode
        End Get
        Set(ByVal value As String)
            _OutputMode = value
        End Set
    End Property
    Public Property ONOPTime() As String
        Get
            Return _ONOPTime
        End Get
        Set(ByVal value As String)
            _ONOPTime = value
        End Set
    End Property
    Public Property OFFOPTime() As String
        Get
            Return _OFFOPTime
        End Get
        Set(ByVal value As String)
            _OFFOPTime = value
        End Set
    End Property
    Public Property OPCount() As String
        Get
            Return _OPCount
        End Get
        Set(ByVal value As String)
            _OPCount = value
        End Set
    End Property
End Class

''' <summary>
''' Class to information for create Global output list
''' </summary>
Class GlobalOutputOP
    ''' <summary>
    ''' Carries the same mode, time and count fields as LocalOutputOP, plus system-work and
    ''' controller IDs ahead of the output ID. The two classes share no base type, so code that
    ''' handles both must copy the common fields by hand.
    ''' </summary>
    Private _GlobalSystemWorkID As String
    Private _GlobalControllerID As String
    Private _GlobalOutputID As String
    Private _GlobalOutputName As String
    Private _OutputMode As String
    Private _ONOPTime As String
    Private _OFFOPTime As String
    Private _OPCount As String

    ''' <summary>
    ''' Takes eight Strings in a fixed order: the two identifying IDs, then output ID and name, then
    ''' mode, on time, off time and count, which matches the order of LocalOutputOP's parameters.
    ''' Swapped arguments are not detected.
    ''' </summary>
    Sub New(ByVal GlobalSystemWorkID As String, ByVal GlobalControllerID As String, ByVal GlobalOutputID As String, ByVal GlobalOutputName As String, ByVal OutputMode As String, ByVal ONOPTime As String, ByVal OFFOPTime As String, ByVal OPCount As String)
        _GlobalSystemWorkID = GlobalSystemWorkID
        _GlobalControllerID = GlobalControllerID
        _GlobalOutputID = GlobalOutputID
        _GlobalOutputName = GlobalOutputName
        _OutputMode = OutputMode
        _ONOPTime = ONOPTime
        _OFFOPTime = OFFOPTime
        _OPCount = OPCount
    End Sub

    Public Property GlobalSystemWorkID() As String
        Get
            Return _GlobalSystemWorkID
        End Get
        Set(ByVal value As String)
            _GlobalSystemWorkID = value
        End Set
    End Property

    Public Property GlobalControllerID() As String
        Get
            Return _GlobalControllerID
        End Get
        Set(ByVal value As String)
            _GlobalControllerID = value
        End Set
    End Property

    ''' <summary>
    ''' GlobalOutputID alone does not identify an output across the system. An instance also carries
    ''' GlobalSystemWorkID and GlobalControllerID, and the class itself does not combine or compare
    ''' them.
    ''' </summary>
    Public Property GlobalOutputID() As String
        Get
            Return _GlobalOutputID
        End Get
        Set(ByVal value As String)
            _GlobalOutputID = value
        End Set
    End Property
    Public Property GlobalOutputName() As String
        Get
            Return _GlobalOutputName
        End Get
        Set(ByVal value As String)
            _GlobalOutputName = value
        End Set
    End Property
    Public Property OutputMode() As String
        Get
            Return _OutputMode
        End Get
        Set(ByVal value As String)
            _OutputMode = value
        End Set
    End Property
    Public Property ONOPTime() As String
        Get
            Return _ONOPTime
        End Get
        Set(ByVal value As String)
            _ONOPTime = value
        End Set
    End Property
    Public Property OFFOPTime() As String
        Get
            Return _OFFOPTime
        End Get
        Set(ByVal value As String)
            _OFFOPTime = value
        End Set
    End Property
    Public Property OPCount() As String
        Get
            Return _OPCount
        End Get
        Set(ByVal value As String)
            _OPCount = value
        End Set
    End Property
End Class

Class EventType
    ''' <summary>
    ''' Holds a code and its text as a pair. Nothing here enforces that the code is unique,
    ''' non-empty or related to the text.
    ''' </summary>
    Private _EventTypeCode As String
    Private _EventType As String

    Sub New(ByVal EventTypeCode As String, ByVal EventType As String)
        _EventTypeCode = EventTypeCode
        _EventType = EventType
    End Sub

    ''' <summary>
    ''' Both properties are writable after construction, so an instance placed in a shared list can
    ''' have its code changed by any holder.
    ''' </summary>
    Public Property EventTypeCode() As String
        Get
            Return _EventTypeCode
        End Get
        Set(ByVal value As String)
            _EventTypeCode = value
        End Set
    End Property

    Public Property EventType() As String
        Get
            Return _EventType
        End Get
        Set(ByVal value As String)
            _EventType = value
        End Set
    End Property
End Class

Class ReaderInfo
    ''' <summary>
    ''' Door, reader and location are stored as names only, with no IDs. Two doors with the same
    ''' name cannot be told apart from an instance of this class alone.
    ''' </summary>
    Private _DoorName As String
    Private _ReaderName As String
    Private _DoorLocationArea As String
    Private _DoorLocationFloor As String

    ''' <summary>
    ''' paAreaName and paFloorName fill DoorLocationArea and DoorLocationFloor. Because the
    ''' parameter and property names differ, keep this mapping in mind when reordering arguments.
    ''' </summary>
    Sub New(ByVal paDoorName As String, ByVal paReaderName As String, ByVal paAreaName As String, ByVal paFloorName As String)
        _DoorName = paDoorName
        _ReaderName = paReaderName
        _DoorLocationArea = paAreaName
        _DoorLocationFloor = paFloorName
    End Sub
    Public Property DoorName() As String
        Get
            Return _DoorName
        End Get
        Set(ByVal value As String)
            _DoorName = value
        End Set
    End Property
    Public Property ReaderName() As String
        Get
            Return _ReaderName
        End Get
        Set(ByVal value As String)
            _ReaderName = value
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
End Class

Class ReaderDetailInfo

    ''' <summary>
    ''' Holds the same four name fields as ReaderInfo, plus system-work, device and reader IDs. This
    ''' is a separate class rather than a subclass, so a change to ReaderInfo's fields does not
    ''' carry over here.
    ''' </summary>
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ReaderID As String
    Private _DoorName As String
    Private _ReaderName As String
    Private _DoorLocationArea As String
    Private _DoorLocationFloor As String

    ''' <summary>
    ''' Takes seven Strings in a fixed order: the three IDs first, then the door, reader, area and
    ''' floor names. As in ReaderInfo, the area and floor arguments land in the DoorLocation
    ''' properties.
    ''' </summary>
    Sub New(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paReaderID As String, ByVal paDoorName As String, ByVal paReaderName As String, ByVal paAreaName As String, ByVal paFloorName As String)
        _SystemWorkID = paSystemWorkID
        _DeviceID = paDeviceID
        _ReaderID = paReaderID
        _DoorName = paDoorName
        _ReaderName = paReaderName
        _DoorLocationArea = paAreaName
        _DoorLocationFloor = paFloorName
    End Sub
    ''' <summary>
    ''' The three ID properties are as freely settable as the name properties, so nothing keeps an
    ''' instance's IDs consistent with the names it was built with.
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
    Public Property ReaderID() As String
        Get
            Return _ReaderID
        End Get
        Set(ByVal value As String)
            _ReaderID = value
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
    Public Property ReaderName() As String
        Get
            Return _ReaderName
        End Get
        Set(ByVal value As String)
            _ReaderName = value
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
    ''' <summary>
    ''' Floor, like area, is free text, with no check that it belongs to the given area.
    ''' </summary>
    Public Property DoorLocationFloor() As String
        Get
            Return _DoorLocationFloor
        End Get
        Set(ByVal value As String)
            _DoorLocationFloor = value
        End Set
    End Property

End Class
