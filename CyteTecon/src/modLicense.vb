''' <summary>
''' Edition and module licences. No licence is installed, so the suite runs as the free edition and
''' every licence check answers no.
''' </summary>
Public Module modLicense

    Public gSWMain_Free As Boolean = True
    Public gSWMain_Server As Boolean = False
    Public gSWMain_Client As Boolean = False

    Public gSWModule_IRIS As Boolean = False
    Public gSWModule_MM As Boolean = False

    ''' <summary>
    ''' The most doors the free edition keeps (System_Device_Door rows).
    ''' </summary>
    Public Const FREE_EDITION_DOOR_LIMIT As Integer = 16

    ''' <summary>
    ''' True when the licence holds the module of this code. There is no licence.
    ''' </summary>
    Public Function CheckLicense(ByVal strModuleCode As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' True once the registered doors reach the free edition's limit: no more controllers may be added.
    ''' </summary>
    Public Function CheckDoorLimitation() As Boolean
        Return CInt(cmdExcuteScalar("SELECT COUNT(*) FROM System_Device_Door")) >= FREE_EDITION_DOOR_LIMIT
    End Function

End Module
