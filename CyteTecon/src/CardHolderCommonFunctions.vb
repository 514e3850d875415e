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

    ''' <summary>
    ''' Stages in Comm_Send_Packet_Cardholder the registration (IDR1) of each card a holder uses, for every
    ''' controller: PacketData1 the holder's ID, PacketData2 the card, as the comm module reads them. The rows
    ''' replace the holder's staged ones; sending copies them to the queue. With no holder, every holder of the
    ''' access group strAccessGroupID is staged anew. strProgress follows the wait message (e.g. " (50%)").
    ''' </summary>
    Public Sub MakeRegisterCardHolderData(ByVal strPersonID As String, ByVal strAccessGroupID As String, ByVal strProgress As String)
        If strPersonID = "" Then
            If strAccessGroupID = "" Then Return
            Dim where As New List(Of String)
            For i As Integer = 1 To 10
                where.Add("IDAccessRightID" & i & " = ?")
            Next
            Dim cmdGroup As New OleDbCommand("SELECT DISTINCT PersonID FROM Data_Person_Cardholder WHERE " & String.Join(" OR ", where) & " ORDER BY PersonID", gDatabaseConnection)
            For i As Integer = 1 To 10
                cmdGroup.Parameters.AddWithValue("@AccessRightID" & i, strAccessGroupID)
            Next
            Dim persons As New List(Of String)
            Using rd As OleDbDataReader = cmdGroup.ExecuteReader()
                While rd.Read
                    If rd(0).ToString <> "" Then persons.Add(rd(0).ToString)
                End While
            End Using
            For i As Integer = 0 To persons.Count - 1
                MakeRegisterCardHolderData(persons(i), "", " (" & (i + 1) & "/" & persons.Count & ")")
            Next
            Return
        End If

        Using New DevExpress.Utils.WaitDialogForm(gMsg9701 & " - " & strPersonID & strProgress, gMsg0901, New Size(1200, 80))
            Dim cmdDelete As New OleDbCommand("DELETE FROM Comm_Send_Packet_Cardholder WHERE PacketData1 = ?", gDatabaseConnection)
            cmdDelete.Parameters.AddWithValue("@PersonID", strPersonID)
            cmdDelete.ExecuteNonQuery()

            Dim cmd As New OleDbCommand("INSERT INTO Comm_Send_Packet_Cardholder (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5, PacketStatus)" &
                " SELECT ?, System_Device.DeviceIP, System_Device.SystemWorkID, System_Device.DeviceID, 'IDR1', Data_Person_Cardholder.PersonID, Data_Person_Cardholder.IDRF, '', '', '', 'SW'" &
                " FROM Data_Person_Cardholder CROSS JOIN System_Device" &
                " WHERE Data_Person_Cardholder.PersonID = ? AND Data_Person_Cardholder.IDRFUSE = '1' AND Data_Person_Cardholder.IDRF <> ''" &
                " ORDER BY System_Device.SystemWorkID, System_Device.DeviceID, Data_Person_Cardholder.IDIndex", gDatabaseConnection)
            cmd.Parameters.AddWithValue("@SenderIP", gLocalIP)
            cmd.Parameters.AddWithValue("@PersonID", strPersonID)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module
