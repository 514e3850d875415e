''' <summary>
''' Card holder helpers shared by the programs.
''' </summary>
Public Module CardHolderCommonFunctions

    ''' <summary>
    ''' A hex card number in the decimal digits the controllers take. Format "0" (8 hex characters, a
    ''' standard 125 kHz card): site code (3 digits) and card number (5 digits) from the last 6 hex
    ''' characters, e.g. "0012D687" gives "01854919". Format "1": the
    ''' value of the last 8 hex characters in 10 digits, e.g. "00000000499602D2" gives "1234567890".
    ''' </summary>
    Public Function ConvertCardNoHexToDecimal(ByVal strCardNo As String, ByVal strFormat As String) As String
        Try
            If strFormat = "0" Then
                Return Format(Convert.ToInt32(Mid(strCardNo, 3, 2), 16), "000") & Format(Convert.ToInt32(Mid(strCardNo, 5, 4), 16), "00000")
            Else
                Return Format(Convert.ToUInt32(Strings.Right(strCardNo, 8), 16), "0000000000")
            End If
        Catch ex As Exception
            Return strCardNo
        End Try
    End Function

End Module
