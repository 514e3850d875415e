' Stands in for UCBioBSPCOMLib.IFastSearch: identifies a FIR among the FIRs added to its search list. The
' suite adds none, so no FIR is identified.
Namespace UCBioBSPCOMLib
    Public Class IFastSearch
        Private ReadOnly bsp As UCBioBSP

        Friend Sub New(ByVal bsp As UCBioBSP)
            Me.bsp = bsp
        End Sub

        Public Sub IdentifyUser(ByVal TextFIR As String, ByVal SecurityLevel As Integer)
            Dim templateType As Integer
            If IFPData.Parse(TextFIR, templateType) Is Nothing Then
                bsp.ErrorCode = UCBioBSP.ErrorInvalidFIR
            Else
                bsp.ErrorCode = UCBioBSP.ErrorNotIdentified
            End If
        End Sub
    End Class
End Namespace
