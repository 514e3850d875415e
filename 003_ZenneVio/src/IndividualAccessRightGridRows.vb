''' <summary>
''' Two plain row holders keep door-related text values: one pairs a door and its area and floor
''' with a time-schedule name and an access-right name, and the other keeps only the door and its
''' location. Each constructor stores its arguments as given, with no checks, so empty or Nothing
''' strings pass through unchanged, and every property reads and writes its backing field directly.
''' </summary>
Friend Class IndiAccessRightList
    ''' <summary>
    ''' All five parameters are strings, so swapping two of them at a call site, such as area and
    ''' floor, still compiles and simply stores the wrong text.
    ''' </summary>
    Public Sub New(DoorName As String, TimescheduleName As String, DoorLocationArea As String, DoorLocationFloor As String, AccessRightName As String)
        _DoorName = DoorName
        _TimescheduleName = TimescheduleName
        _DoorLocationArea = DoorLocationArea
        _DoorLocationFloor = DoorLocationFloor
        _AccessRightName = AccessRightName
    End Sub

    Private _DoorName As String
    Public Property DoorName() As String
        Get
            Return _DoorName
        End Get
        Set(value As String)
            _DoorName = value
        End Set
    End Property

    Private _TimescheduleName As String
    ''' <summary>
    ''' Holds only the schedule's name as text, not a reference to a schedule object, so renaming
    ''' the schedule elsewhere does not change this value.
    ''' </summary>
    Public Property TimescheduleName() As String
        Get
            Return _TimescheduleName
        End Get
        Set(value As String)
            _TimescheduleName = value
        End Set
    End Property
    Private _DoorLocationArea As String
    Public Property DoorLocationArea() As String
        Get
            Return _DoorLocationArea
        End Get
        Set(value As String)
            _DoorLocationArea = value
        End Set
    End Property
    Private _DoorLocationFloor As String
    Public Property DoorLocationFloor() As String
        Get
            Return _DoorLocationFloor
        End Get
        Set(value As String)
            _DoorLocationFloor = value
        End Set
    End Property

    Private _AccessRightName As String
    Public Property AccessRightName() As String
        Get
            Return _AccessRightName
        End Get
        Set(value As String)
            _AccessRightName = value
        End Set
    End Property


End Class

Friend Class DoorList
    ''' <summary>
    ''' Takes area before floor, the same order as IndiAccessRightList, but there is no field here
    ''' for a schedule name or an access-right name.
    ''' </summary>
    Public Sub New(strDoorName As String, strAreaName As String, strFloorName As String)
        _DoorName = strDoorName
        _DoorLocationArea = strAreaName
        _DoorLocationFloor = strFloorName
    End Sub

    Private _DoorName As String
    Public Property DoorName() As String
        Get
            Return _DoorName
        End Get
        Set(value As String)
            _DoorName = value
        End Set
    End Property

    Private _DoorLocationArea As String
    Public Property DoorLocationArea() As String
        Get
            Return _DoorLocationArea
        End Get
        Set(value As String)
            _DoorLocationArea = value
        End Set
    End Property
    Private _DoorLocationFloor As String
    Public Property DoorLocationFloor() As String
        Get
            Return _DoorLocationFloor
        End Get
        Set(value As String)
            _DoorLocationFloor = value
        End Set
    End Property
End Class
