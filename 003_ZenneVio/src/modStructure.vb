Public Module modStructure

    ''' <summary>
    ''' Pairs a process ID with its result text. Both are set only through the constructor, so a
    ''' default instance has ID 0 and a result of Nothing.
    ''' </summary>
    Public Structure ProcessResults
        Private iProcessID As Integer
        Private strProcessResult As String
        Public Sub New(ByVal iID As Integer, ByVal strVal As String)
            iProcessID = iID
            strProcessResult = strVal
        End Sub
        Public Function GetProcessResultValue() As String
            Return strProcessResult
        End Function

        Public Function GetProcessID() As Integer
            Return iProcessID
        End Function
    End Structure

    ''' <summary>
    ''' Flags meant to be combined with Or. Grouped members set several bits at once, for example
    ''' &amp;H3 = &amp;H1 Or &amp;H2 for both system log operations.
    ''' </summary>
    Public Enum ELogOptions
        ''' <summary>
        ''' &amp;HFFFFFFFF is -1 as an Integer, so every bit is set.
        ''' </summary>
        ALL_LOG_OPTIONS_ENABLED = &HFFFFFFFF       ' All the Log Options are enabled
        ALL_LOG_OPTIONS_DISABLED = &H0             ' All the Log Options are disabled
        GET_SYS_LOG_ENABLED = &H1                  ' Enable System log get operation
        DELETE_SYS_LOG_ENABLED = &H2               ' Enable System log delete operation
        SYS_LOG_OPTIONS_ENABLED = &H3              ' Enable All System log operation
        GET_OPERATION_LOG_ENABLED = &H4            ' Enable Operation log get operation
        DELETE_OPERATION_LOG_ENABLED = &H8         ' Enable Operation log delete operation
        OPERATION_LOG_OPTIONS_ENABLED = &HC        ' Enable all Operation log operation
        GET_TRANSACTION_LOG_ENABLED = &H10         ' Enable Transaction log get operation
        DELETE_TRANSACTION_LOG_ENABLED = &H20      ' Enable Transaction log delete operation
        TRANSACTION_LOG_OPTIONS_ENABLED = &H30         ' Enable all Transaction log operation
    End Enum

    ''' <summary>
    ''' Single-bit flags combined with Or. &amp;H0 and &amp;HFFFFFFFF stand for none and all.
    ''' </summary>
    Public Enum EUserOptions
        ALL_USER_OPTIONS_ENABLED = &HFFFFFFFF      ' All the User Options are enabled
        ALL_USER_OPTIONS_DISABLED = &H0            ' All the User Options are disabled
        GET_USER_ENABLED = &H1                     ' Enable Get User operation
        ADD_USER_ENABLED = &H2                     ' Enable  user add operation
        UPDATE_USER_ENABLED = &H4                  ' Enable user update pperation
        DELETE_USER_ENABLED = &H8                  ' Enable user delete operation
        MATCH_USER_ENABLED = &H10                  ' Enable user match operation
    End Enum

    Public Structure IrisDeviceInfo
        Public IrisDeviceName As String
        Public IrisDeviceType As String
        Public IrisSystemWorkID As String
        Public IrisDeviceID As String
        Public IrisReaderID As String
        Public IrisIPAddress As String
        Public IrisSecurityID As String
        Public IrisUserID As String
        Public IrisPassword As String
    End Structure

    ''' <summary>
    ''' None is 0, so an unset UserRole reads as None.
    ''' </summary>
    Public Enum UserRole
        None
        Administrator
        [Operator]
        EACUser
        Monitor
    End Enum

End Module
