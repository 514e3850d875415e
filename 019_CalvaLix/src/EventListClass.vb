' Represents one row of an event log: an integer index followed by eighteen strings. The strings
' hold date and time, status, the person, device, door, reader and input involved, location,
' organisation details, identifiers and type codes. The constructor copies all nineteen values in
' order, and each property then reads or replaces one of them directly. Option Strict and Option
' Explicit apply to this file, so implicit narrowing conversions fail at compile time rather than
' at run time. For example, assigning a String to LogIDX is rejected by the compiler.
Option Strict On
Option Explicit On
''' <summary>
''' Declared Friend, so it is visible only inside its own assembly, and code in another project
''' cannot construct or read these rows.
''' </summary>
Friend Class EventListClass
    Private _LogIDX As Integer
    Private _LogDate As String
    Private _LogTime As String
    Private _LogStatusName As String
    Private _LogPersonLastName As String
    Private _LogDeviceName As String
    Private _LogDoorName As String
    Private _LogReaderName As String
    Private _LogInputName As String
    Private _LogLocationArea As String
    Private _LogLocationFloor As String
    Private _LogCompanyName As String
    Private _LogDepartmentName As String
    Private _LogTitleName As String
    Private _LogPersonID As String
    Private _LogRFID As String
    Private _LogType As String
    Private _LogStatus As String
    Private _LogIDType As String
    ''' <summary>
    ''' Only the first parameter is typed differently; the other eighteen are Strings in a fixed
    ''' order. Swapping LogPersonID with LogRFID, or LogType with LogStatus, compiles and stores
    ''' each value under the wrong property.
    ''' </summary>
    Public Sub New(ByVal LogIDX As Integer, ByVal LogDate As String,
                   ByVal LogTime As String,
                   ByVal LogStatusName As String,
                   ByVal LogPersonLastName As String,
                   ByVal LogDeviceName As String,
                   ByVal LogDoorName As String,
                   ByVal LogReaderName As String,
                   ByVal LogInputName As String,
                   ByVal LogLocationArea As String, ByVal LogLocationFloor As String,
                   ByVal LogCompanyName As String,
                   ByVal LogDepartmentName As String,
                   ByVal LogTitleName As String,
                   ByVal LogPersonID As String, ByVal LogRFID As String,
                   ByVal LogType As String, ByVal LogStatus As String, ByVal LogIDType As String)
        _LogIDX = LogIDX
        ' LogDate and LogTime are kept as separate, unparsed strings, so sorting by either one
        ' compares text. Combining them into a single point in time is left to the caller, and
        ' LogIDX is the only numeric value available for ordering.
        _LogDate = LogDate
        _LogTime = LogTime
        _LogStatusName = LogStatusName
        _LogPersonLastName = LogPersonLastName
        _LogDeviceName = LogDeviceName
        _LogDoorName = LogDoorName
        _LogReaderName = LogReaderName
        _LogInputName = LogInputName
        _LogLocationArea = LogLocationArea
        _LogLocationFloor = LogLocationFloor
        _LogCompanyName = LogCompanyName
        _LogDepartmentName = LogDepartmentName
        _LogTitleName = LogTitleName
        _LogPersonID = LogPersonID
        _LogRFID = LogRFID
        _LogType = LogType
        _LogStatus = LogStatus
        _LogIDType = LogIDType
    End Sub

    ''' <summary>
    ''' Being an Integer, this value compares numerically: 9 sorts before 10, whereas the string
    ''' fields would put "10" first.
    ''' </summary>
    Public Property LogIDX() As Integer
        Get
            Return _LogIDX
        End Get
        Set(ByVal value As Integer)
            _LogIDX = value
        End Set
    End Property
    Public Property LogDate() As String
        Get
            Return _LogDate
        End Get
        Set(ByVal value As String)
            _LogDate = value
        End Set
    End Property

    Public Property LogTime() As String
        Get
            Return _LogTime
        End Get
        Set(ByVal value As String)
            _LogTime = value
        End Set
    End Property
    Public Property LogStatusName() As String
        Get
            Return _LogStatusName
        End Get
        Set(ByVal value As String)
            _LogStatusName = value
        End Set
    End Property
    Public Property LogPersonLastName() As String
        Get
            Return _LogPersonLastName
        End Get
        Set(ByVal value As String)
            _LogPersonLastName = value
        End Set
    End Property


    ''' <summary>
    ''' The properties are declared in a different order from the constructor parameters. The
    ''' constructor, not this list, is the reference for argument order.
    ''' </summary>
    Public Property LogRFID() As String
        Get
            Return _LogRFID
        End Get
        Set(ByVal value As String)
            _LogRFID = value
        End Set
    End Property

    Public Property LogDeviceName() As String
        Get
            Return _LogDeviceName
        End Get
        Set(ByVal value As String)
            _LogDeviceName = value
        End Set
    End Property

    Public Property LogReaderName() As String
        Get
            Return _LogReaderName
        End Get
        Set(ByVal value As String)
            _LogReaderName = value
        End Set
    End Property

    Public Property LogDoorName() As String
        Get
            Return _LogDoorName
        End Get
        Set(ByVal value As String)
            _LogDoorName = value
        End Set
    End Property

    Public Property LogInputName() As String
        Get
            Return _LogInputName
        End Get
        Set(ByVal value As String)
            _LogInputName = value
        End Set
    End Property


    Public Property LogLocationArea() As String
        Get
            Return _LogLocationArea
        End Get
        Set(ByVal value As String)
            _LogLocationArea = value
        End Set
    End Property

    Public Property LogLocationFloor() As String
        Get
            Return _LogLocationFloor
        End Get
        Set(ByVal value As String)
            _LogLocationFloor = value
        End Set
    End Property

    Public Property LogCompanyName() As String
        Get
            Return _LogCompanyName
        End Get
        Set(ByVal value As String)
            _LogCompanyName = value
        End Set
    End Property

    Public Property LogDepartmentName() As String
        Get
            Return _LogDepartmentName
        End Get
        Set(ByVal value As String)
            _LogDepartmentName = value
        End Set
    End Property

    Public Property LogTitleName() As String
        Get
            Return _LogTitleName
        End Get
        Set(ByVal value As String)
            _LogTitleName = value
        End Set
    End Property

    Public Property LogPersonID() As String
        Get
            Return _LogPersonID
        End Get
        Set(ByVal value As String)
            _LogPersonID = value
        End Set
    End Property

    Public Property LogType() As String
        Get
            Return _LogType
        End Get
        Set(ByVal value As String)
            _LogType = value
        End Set
    End Property

    ''' <summary>
    ''' LogType, LogStatus and LogIDType are stored verbatim with no check against a set of known
    ''' values. Interpreting them is up to the code that reads them.
    ''' </summary>
    Public Property LogStatus() As String
        Get
            Return _LogStatus
        End Get
        Set(ByVal value As String)
            _LogStatus = value
        End Set
    End Property

    Public Property LogIDType() As String
        Get
            Return _LogIDType
        End Get
        Set(ByVal value As String)
            _LogIDType = value
        End Set
    End Property
End Class
