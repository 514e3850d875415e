''' <summary>
''' Codes the programs share. The input, output and fire-input type codes are positions in the type lists of the
''' device screen (inputs: 0 general, 1 door contact, 2 exit button, 3 fire alarm, ...; outputs: 0 general,
''' 1 door lock, 2 alarm device), as the rows of System_Device_Input and System_Device_Output hold them.
''' </summary>
Public Module GlobalVariables

    Public Enum InputType
        Contact = 1
        FAS = 2
    End Enum

    Public Enum OutputType
        Door = 1
    End Enum

    Public Enum zenmelinInputType
        EverydayCard = 3
    End Enum

End Module
