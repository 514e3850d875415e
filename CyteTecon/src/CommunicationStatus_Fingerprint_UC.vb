''' <summary>
''' The status window the card-holder program opens after sending to the UC fingerprint terminals; it follows
''' the queued rows as CommunicationStatus does.
''' </summary>
Public Class CommunicationStatus_Fingerprint_UC
    Inherits CommunicationStatus
End Class
