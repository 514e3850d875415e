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
    ''' True when the licence holds the module of this code. There is no licence.
    ''' </summary>
    Public Function CheckLicense(ByVal strModuleCode As String) As Boolean
        Return False
    End Function

End Module
