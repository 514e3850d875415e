' Stands in for UCBioBSPCOMLib.IExtraction, enrolment from the scanner: with no scanner open, nothing is enrolled.
Namespace UCBioBSPCOMLib
    Public Class IExtraction
        Private ReadOnly bsp As UCBioBSP

        Friend Sub New(ByVal bsp As UCBioBSP)
            Me.bsp = bsp
        End Sub

        Public ReadOnly Property TextFIR As String = ""

        Public Sub Enroll(ByVal Payload As String, ByVal StoredFIR As Object)
            bsp.ErrorCode = UCBioBSP.ErrorDeviceNotOpen
        End Sub
    End Class
End Namespace
