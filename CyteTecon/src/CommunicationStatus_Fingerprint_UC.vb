''' <summary>
''' The status window the card-holder program opens after sending to the UC fingerprint terminals: it follows the
''' rows queued for them (Comm_Send_Packet_Fingerprint_UC) as CommunicationStatus follows the controllers' queue.
''' </summary>
Public Class CommunicationStatus_Fingerprint_UC
    Inherits CommunicationStatus

    Public Sub New()
        PacketTable = "Comm_Send_Packet_Fingerprint_UC"
        PacketColumns = "TerminalID, PacketCommand, PacketData1, PacketStatus, PacketResult"
    End Sub
End Class
