''' <summary>
''' The window the programs open after queueing commands: it follows the Comm_Send_Packet rows this PC
''' (gSenderIPAddress) queued, from the oldest still waiting when it opened, until the comm modules have
''' marked each one SC (sent) or SE (error).
''' </summary>
Public Class CommunicationStatus

    Public gSenderIPAddress As String = ""
    Public gCommunicationType As String = ""
    Public gCommunicationTypeName As String = ""

    Private mFirstPacketIDX As Integer = -1

    ' The queue followed and the columns shown (the UC fingerprint terminals have a queue of their own).
    Protected PacketTable As String = "Comm_Send_Packet"
    Protected PacketColumns As String = "SystemWorkID, DeviceID, DestIPAddress, PacketCommand, PacketData1, PacketStatus, PacketResult"

    Private Sub CommunicationStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = gCommunicationTypeName
        lbTitle.Text = gCommunicationTypeName

        Dim cmd As New OleDbCommand("SELECT MIN(PacketIDX) FROM " & PacketTable & " WHERE SenderIPAddress = ? AND PacketStatus = N'SW'", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@SenderIPAddress", gSenderIPAddress)
        Try
            Dim obj As Object = cmd.ExecuteScalar()
            If obj IsNot Nothing AndAlso Not IsDBNull(obj) Then
                mFirstPacketIDX = CInt(obj)
            End If
        Catch ex As Exception
            Console.Error.WriteLine("CommunicationStatus: " & ex.Message)
        End Try

        DisplayStatus()
        tmrStatus.Enabled = True
    End Sub

    Private Sub tmrStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStatus.Tick
        DisplayStatus()
    End Sub

    ''' <summary>
    ''' Shows the followed rows and how many are done; the timer stops when none is waiting.
    ''' </summary>
    Public Sub DisplayStatus()
        Dim dt As New DataTable
        If mFirstPacketIDX >= 0 Then
            Try
                Dim da As New OleDbDataAdapter("SELECT " & PacketColumns & _
                                               " FROM " & PacketTable & " WHERE SenderIPAddress = ? AND PacketIDX >= ? ORDER BY PacketIDX", gDatabaseConnection)
                da.SelectCommand.Parameters.AddWithValue("@SenderIPAddress", gSenderIPAddress)
                da.SelectCommand.Parameters.AddWithValue("@PacketIDX", mFirstPacketIDX)
                da.Fill(dt)
            Catch ex As Exception
                Console.Error.WriteLine("CommunicationStatus: " & ex.Message)
            End Try
        End If
        grdStatus.DataSource = dt

        Dim intDone As Integer = dt.Select("PacketStatus = 'SC' OR PacketStatus = 'SE'").Length
        lbProgress.Text = intDone & " / " & dt.Rows.Count
        If intDone = dt.Rows.Count Then
            tmrStatus.Enabled = False
        End If
    End Sub

    Private Sub btClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

End Class
