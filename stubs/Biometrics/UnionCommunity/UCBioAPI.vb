' Stands in for the UNIONCOMM USB card reader SDK (UCBioAPI, UCBioAPI.SmartCard): the reader is there and
' reads the serial of the card presented to it (PresentCard), or fails when there is none.
Namespace UNIONCOMM.SDK.UCBioBSP
    Public Class UCBioAPI
        Public Const NoError As UInteger = 0
        Public Const ErrorDeviceNotOpened As UInteger = &H101
        Public Const ErrorNoCard As UInteger = &H201

        Private opened As Boolean

        Public Function OpenDevice(ByVal deviceID As Short) As UInteger
            opened = True
            Return NoError
        End Function

        Public Function CloseDevice(ByVal deviceID As Short) As UInteger
            opened = False
            Return NoError
        End Function

        Public Class SmartCard
            Public Enum LED_MODE
                LED_OFF = 0
                LED_ON = 1
            End Enum

            ' The card on the reader: its serial bytes, or Nothing.
            Private Shared presented As Byte()

            Private ReadOnly api As UCBioAPI
            Private powered As Boolean

            Public Sub New(ByVal api As UCBioAPI)
                Me.api = api
            End Sub

            ' Puts a card with this serial on the reader (Nothing takes it away).
            Public Shared Sub PresentCard(ByVal serial As Byte())
                presented = serial
            End Sub

            Public Function RFPowerOn() As UInteger
                If Not api.opened Then Return ErrorDeviceNotOpened
                powered = True
                Return NoError
            End Function

            Public Function RFPowerOff() As UInteger
                powered = False
                Return NoError
            End Function

            Public Function ReadSerial(ByVal serial As Byte(), ByVal led As LED_MODE) As UInteger
                If Not api.opened OrElse Not powered Then Return ErrorDeviceNotOpened
                If presented Is Nothing Then Return ErrorNoCard
                Array.Copy(presented, serial, Math.Min(presented.Length, serial.Length))
                Return NoError
            End Function
        End Class
    End Class
End Namespace
