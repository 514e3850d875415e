' Stands in for UCBioBSPCOMLib.IMatching: two FIRs match when they hold the same fingers' samples.
Namespace UCBioBSPCOMLib
    Public Class IMatching
        Private ReadOnly bsp As UCBioBSP

        Friend Sub New(ByVal bsp As UCBioBSP)
            Me.bsp = bsp
        End Sub

        ''' <summary>1 when the last two FIRs matched, else 0.</summary>
        Public ReadOnly Property MatchingResult As Integer

        Public Sub VerifyMatch(ByVal TextFIR1 As String, ByVal TextFIR2 As String)
            Dim type1, type2 As Integer
            Dim fir1 As List(Of KeyValuePair(Of Integer, Byte()())) = IFPData.Parse(TextFIR1, type1)
            Dim fir2 As List(Of KeyValuePair(Of Integer, Byte()())) = IFPData.Parse(TextFIR2, type2)
            _MatchingResult = 0
            If fir1 Is Nothing OrElse fir2 Is Nothing Then
                bsp.ErrorCode = UCBioBSP.ErrorInvalidFIR
                Return
            End If
            bsp.ErrorCode = 0
            If fir1.Any(Function(a) fir2.Any(Function(b) a.Value(0).SequenceEqual(b.Value(0)))) Then _MatchingResult = 1
        End Sub
    End Class
End Namespace
