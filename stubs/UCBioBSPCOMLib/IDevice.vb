' Stands in for UCBioBSPCOMLib.IDevice, the fingerprint scanner: this machine has none, so Open fails.
Namespace UCBioBSPCOMLib
    Public Class IDevice
        Private ReadOnly bsp As UCBioBSP

        Friend Sub New(ByVal bsp As UCBioBSP)
            Me.bsp = bsp
        End Sub

        Public Sub Open(ByVal DeviceID As Integer)
            bsp.ErrorCode = UCBioBSP.ErrorNoDevice
        End Sub

        Public Sub Close(ByVal DeviceID As Integer)
            bsp.ErrorCode = UCBioBSP.ErrorDeviceNotOpen
        End Sub
    End Class
End Namespace
