' Keeps the person and access-right editor captions red while their fields are empty, and queues
' upload work for the devices listed in System_Device. The timeschedule and access-group uploads
' first find the first IPv4 address of this machine to use as the sender. They then walk every
' device, send an RSTART command through CommunicationModuleControl, and queue packets through
' InsertUploadDataToDevice. Each batch of packets ends with an FLW0 packet that names the command
' just queued. Those two routines then open a non-modal CommunicationStatus window keyed by a
' communication type string. The cardholder registration routines instead write rows straight into
' Comm_Send_Packet with INSERT ... SELECT statements, and they do not open a status window.
Imports System.Data.OleDb
Imports CyteTecon
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommunicationFunctions

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Other Functions"

    ''' <summary>
    ''' Marks the caption red whenever the editor text is empty, and sets it back to Color.Empty
    ''' once text is present so the caption falls back to its normal colour. The handlers below
    ''' repeat this test for the other editors, and the check runs on every edit, so the colour
    ''' always follows the current text.
    ''' </summary>
    Private Sub tbPersonPassword1New_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPersonPassword1New.EditValueChanged
        If tbPersonPassword1New.Text.Length > 0 Then
            lbPersonPassword1New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbPersonPassword1New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Tests the combo box's Text rather than its SelectedIndex, so a selected item whose text is
    ''' empty still leaves the caption red.
    ''' </summary>
    Private Sub cbPersonCardType2New_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonCardType2New.SelectedIndexChanged
        If cbPersonCardType2New.Text.Length > 0 Then
            lbPersonCardType2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbPersonCardType2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The editor and the label it recolours have different names (CardNo on the editor, CardID on
    ''' the label), so keep both in mind when renaming controls.
    ''' </summary>
    Private Sub tbPersonCardNo2New_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPersonCardNo2New.EditValueChanged
        If tbPersonCardNo2New.Text.Length > 0 Then
            lbPersonCardID2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbPersonCardID2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub tbPersonPassword2New_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPersonPassword2New.EditValueChanged
        If tbPersonPassword2New.Text.Length > 0 Then
            lbPersonPassword2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbPersonPassword2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub cbPersonCardType3New_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonCardType3New.SelectedIndexChanged
        If cbPersonCardType3New.Text.Length > 0 Then
            lbPersonCardType3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbPersonCardType3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub tbPersonCardNo3New_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPersonCardNo3New.EditValueChanged
        If tbPersonCardNo3New.Text.Length > 0 Then
            lbPersonCardID3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbPersonCardID3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub tbPersonPassword3New_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPersonPassword3New.EditValueChanged
        If tbPersonPassword3New.Text.Length > 0 Then
            lbPersonPassword3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbPersonPassword3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause binds this routine to tbAccessRightNameNew and recolours
    ''' lbAccessRightNameNew. The routine's own name plays no part in which editor it watches.
    ''' </summary>
    Private Sub tbAccessGroupNameNew_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAccessRightNameNew.EditValueChanged
        If tbAccessRightNameNew.Text.Length > 0 Then
            lbAccessRightNameNew.AppearanceItemCaption.ForeColor = System.Drawing.Color.Empty
        Else
            lbAccessRightNameNew.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Runs two passes over System_Device: the first queues the schedule itself, and the second
    ''' queues the holidays that schedule refers to. Each pass sends its own RSTART to every device,
    ''' so each device gets two RSTART calls per upload.
    ''' </summary>
    Private Sub UploadTimescheduleDataToDevice(ByVal strTimescheduleID As String)
        Dim strSQL As String = ""
        Dim rsData As OleDbDataReader
        Dim hostInfo As System.Net.IPHostEntry

        Dim strSystemWorkID As String = ""
        Dim strDeviceID As String = ""
        Dim strDeviceIP As String = ""
        Dim strHolidayID_1 As String = ""
        Dim strHolidayID_2 As String = ""
        Dim strHolidayID_3 As String = ""
        Dim localSenderIPAddress As String = ""
        Dim frmCommunicationStatus As CommunicationStatus

        Cursor.Current = Cursors.WaitCursor
        ' Takes the first IPv4 address the host name resolves to. If only IPv6 addresses come
        ' back, the sender address keeps its initial value.
        hostInfo = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        For i As Integer = 0 To hostInfo.AddressList.Length - 1
            If hostInfo.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                localSenderIPAddress = hostInfo.AddressList(i).ToString()
                Exit For
            End If
        Next

        '****************************************************************
        '*  Timeschedule 
        '****************************************************************
        strSQL = "SELECT * FROM System_Device"
        strSQL = strSQL & " ORDER BY SystemWorkID, DeviceID"
        ' For every device this queues TSD0 carrying the schedule ID and then FLW0 carrying
        ' "TSD0". Two devices give two RSTART calls and four queued packets, in SystemWorkID,
        ' DeviceID order.
        rsData = cmdExcuteReader(strSQL)
        Do While rsData.Read
            strSystemWorkID = rsData("SystemWorkID").ToString
            strDeviceID = rsData("DeviceID").ToString
            strDeviceIP = rsData("DeviceIP").ToString

            CommunicationModuleControl(localSenderIPAddress, strDeviceIP, "RSTART", strSystemWorkID, strDeviceID)

            ' The schedule ID goes in the first data slot. The trailing "SW" is the same value the
            ' cardholder inserts below write into PacketStatus.
            InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "TSD0", strTimescheduleID, "", "", "", "", "", "SW")
            InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "FLW0", "TSD0", "", "", "", "", "", "SW")
        Loop
        rsData.Close()

        '****************************************************************
        '*  Holiday 
        '****************************************************************
        strSQL = "SELECT * FROM System_Timeschedule_Master"
        ' Doubles any single quote so the ID stays inside the N'...' Unicode literal. For example,
        ' O'Neil becomes O''Neil.
        strSQL = strSQL & " WHERE TimescheduleID = N'" & Replace(strTimescheduleID, "'", "''") & "'"
        rsData = cmdExcuteReader(strSQL)
        ' If several master rows match, the holiday IDs from the last row read win. If none match,
        ' all three stay empty, and the second pass then queues only the FLW0 HOL0 packet.
        Do While rsData.Read
            strHolidayID_1 = rsData("HolidayID_1").ToString.Trim
            strHolidayID_2 = rsData("HolidayID_2").ToString.Trim
            strHolidayID_3 = rsData("HolidayID_3").ToString.Trim
        Loop
        rsData.Close()

        ' Reopens the device list because the first reader was closed. Device rows added or
        ' removed between the two passes would therefore get a different set of packets.
        strSQL = "SELECT * FROM System_Device"
        strSQL = strSQL & " ORDER BY SystemWorkID, DeviceID"
        rsData = cmdExcuteReader(strSQL)
        Do While rsData.Read
            strSystemWorkID = rsData("SystemWorkID").ToString
            strDeviceID = rsData("DeviceID").ToString
            strDeviceIP = rsData("DeviceIP").ToString

            CommunicationModuleControl(localSenderIPAddress, strDeviceIP, "RSTART", strSystemWorkID, strDeviceID)
            ' Each non-blank holiday slot gets its own HOL0 packet. With HolidayID_1 = "H1",
            ' HolidayID_2 blank and HolidayID_3 = "H3", a device gets HOL0 H1, then HOL0 H3, then
            ' FLW0 HOL0.
            If strHolidayID_1 <> "" Then
                InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "HOL0", strHolidayID_1, "", "", "", "", "", "SW")
            End If
            If strHolidayID_2 <> "" Then
                InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "HOL0", strHolidayID_2, "", "", "", "", "", "SW")
            End If
            If strHolidayID_3 <> "" Then
                InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "HOL0", strHolidayID_3, "", "", "", "", "", "SW")
            End If
            InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "FLW0", "HOL0", "", "", "", "", "", "SW")
        Loop
        rsData.Close()

        Cursor.Current = Cursors.Default
        ' The cursor is reset before the window opens. Show(Me) makes this form the owner without
        ' blocking it. The status form receives the sender address, the type key "TIMESCHEDULE"
        ' and the caption taken from lbCardholderTitle.
        frmCommunicationStatus = New CommunicationStatus
        frmCommunicationStatus.gSenderIPAddress = localSenderIPAddress
        frmCommunicationStatus.gCommunicationType = "TIMESCHEDULE"
        frmCommunicationStatus.gCommunicationTypeName = lbCardholderTitle.Text
        frmCommunicationStatus.Show(Me)
    End Sub

    ''' <summary>
    ''' For each device, reads that device's rows from System_Device_Reader and queues one IAG0
    ''' packet per reader, followed by a single FLW0 IAG0 packet. Packets are queued only after the
    ''' RSTART for that device.
    ''' </summary>
    Private Sub UploadAccessGroupDataToDevice(ByVal strAccessGroupID As String)
        Dim strSQL As String = ""
        Dim rsData As OleDbDataReader, rsData1 As OleDbDataReader
        Dim hostInfo As System.Net.IPHostEntry

        Dim strSystemWorkID As String = ""
        Dim strDeviceID As String = ""
        Dim strDeviceIP As String = ""
        Dim strReaderID As String = ""
        Dim localSenderIPAddress As String = ""
        Dim frmCommunicationStatus As CommunicationStatus

        Cursor.Current = Cursors.WaitCursor
        hostInfo = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        For i As Integer = 0 To hostInfo.AddressList.Length - 1
            If hostInfo.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                localSenderIPAddress = hostInfo.AddressList(i).ToString()
                Exit For
            End If
        Next

        strSQL = "SELECT * FROM System_Device"
        strSQL = strSQL & " ORDER BY SystemWorkID, DeviceID"
        rsData = cmdExcuteReader(strSQL)
        Do While rsData.Read
            strSystemWorkID = rsData("SystemWorkID").ToString
            strDeviceID = rsData("DeviceID").ToString
            strDeviceIP = rsData("DeviceIP").ToString

            CommunicationModuleControl(localSenderIPAddress, strDeviceIP, "RSTART", strSystemWorkID, strDeviceID)

            strSQL = "SELECT * FROM System_Device_Reader"
            ' Filters on both SystemWorkID and DeviceID, so readers with the same ReaderID on
            ' other devices are not picked up.
            strSQL = strSQL & " WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
            strSQL = strSQL & " ORDER BY SystemWorkID, DeviceID, ReaderID"
            rsData1 = cmdExcuteReader(strSQL)
            Do While rsData1.Read
                strReaderID = rsData1("ReaderID").ToString

                ' The access-group ID goes in the first data slot and the ReaderID in the second.
                ' A device with readers 1 and 2 gets IAG0 (group, 1), then IAG0 (group, 2), then
                ' FLW0 IAG0. A device with no readers gets only the FLW0 packet.
                InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "IAG0", strAccessGroupID, strReaderID, "", "", "", "", "SW")
            Loop
            ' The inner reader is closed before the outer loop moves on and reassigns rsData1 for
            ' the next device.
            rsData1.Close()
            InsertUploadDataToDevice(strSystemWorkID, strDeviceID, localSenderIPAddress, strDeviceIP, "FLW0", "IAG0", "", "", "", "", "", "SW")
        Loop
        rsData.Close()

        Cursor.Current = Cursors.Default
        frmCommunicationStatus = New CommunicationStatus
        frmCommunicationStatus.gSenderIPAddress = localSenderIPAddress
        ' "ACCESSGROUP" is the type key passed to the status window. The caption is the same
        ' lbCardholderTitle text the timeschedule upload uses.
        frmCommunicationStatus.gCommunicationType = "ACCESSGROUP"
        frmCommunicationStatus.gCommunicationTypeName = lbCardholderTitle.Text()
        frmCommunicationStatus.Show(Me)
    End Sub

    ''' <summary>
    ''' Copies the person's pending rows from Comm_Send_Packet_Cardholder into Comm_Send_Packet,
    ''' then sends RSTART to each distinct device those rows target. Here the rows are queued first
    ''' and the restart follows, the opposite order to RegisterCardHolderDataToDeviceNew.
    ''' </summary>
    Private Sub RegisterCardHolderDataToDevice(ByVal strPersonID As String)
        Dim strSQL As String = ""
        Dim rsData As OleDbDataReader
        Dim hostInfo As System.Net.IPHostEntry
        Dim strDestIPAddress As String, strSystemWorkID As String, strDeviceID As String
        Dim strSenderIPAddress As String
        Dim strSystemWorkID1 As String = "", strDeviceID1 As String = ""
        Dim localSenderIPAddress As String = "127.0.0.1"

        Cursor.Current = Cursors.WaitCursor

        '****************************************************************
        '*  Determine Sender's IP Address
        '****************************************************************
        Cursor.Current = Cursors.WaitCursor
        hostInfo = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        For i As Integer = 0 To hostInfo.AddressList.Length - 1
            If hostInfo.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                localSenderIPAddress = hostInfo.AddressList(i).ToString()
                Exit For
            End If
        Next

        strSQL = "INSERT INTO Comm_Send_Packet"
        strSQL = strSQL & " (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5, PacketStatus)"
        ' The destination IP comes from System_Device through a LEFT OUTER JOIN. A cardholder row
        ' with no matching device is still copied, with a null DestIPAddress. The INSERT maps
        ' columns by position, so the final 'SW' lands in PacketStatus whatever its alias says.
        strSQL = strSQL & " SELECT N'" & localSenderIPAddress & "', System_Device.DeviceIP, Comm_Send_Packet_Cardholder.SystemWorkID, Comm_Send_Packet_Cardholder.DeviceID, Comm_Send_Packet_Cardholder.PacketCommand, "
        strSQL = strSQL & "                 Comm_Send_Packet_Cardholder.PacketData1, Comm_Send_Packet_Cardholder.PacketData2, Comm_Send_Packet_Cardholder.PacketData3, Comm_Send_Packet_Cardholder.PacketData4, Comm_Send_Packet_Cardholder.PacketData5, 'SW' AS PacketCommand"
        strSQL = strSQL & " FROM Comm_Send_Packet_Cardholder LEFT OUTER JOIN"
        strSQL = strSQL & "                 System_Device ON Comm_Send_Packet_Cardholder.SystemWorkID = System_Device.SystemWorkID AND Comm_Send_Packet_Cardholder.DeviceID = System_Device.DeviceID"
        ' Matches on PacketData1, so only rows whose first data field equals this person ID are
        ' copied.
        strSQL = strSQL & " WHERE   Comm_Send_Packet_Cardholder.PacketData1 = N'" & Replace(strPersonID, "'", "''") & "'"
        cmdExcuteNonQuery(strSQL)

        ' DISTINCT gives one RSTART per device even when the person has several packets for it.
        ' The restart uses the DestIPAddress stored in the cardholder table, not the System_Device
        ' IP written by the insert above.
        strSQL = "SELECT DISTINCT DestIPAddress, SystemWorkID, DeviceID"
        strSQL = strSQL & " FROM Comm_Send_Packet_Cardholder WHERE PacketData1 = N'" & Replace(strPersonID, "'", "''") & "'"
        rsData = cmdExcuteReader(strSQL)
        Do While rsData.Read
            strSenderIPAddress = localSenderIPAddress
            strDestIPAddress = rsData("DestIPAddress").ToString
            strSystemWorkID = rsData("SystemWorkID").ToString
            strDeviceID = rsData("DeviceID").ToString

            CommunicationModuleControl(strSenderIPAddress, strDestIPAddress, "RSTART", strSystemWorkID, strDeviceID)
        Loop
        rsData.Close()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sends RSTART to every device first, then inserts one IDR1 packet per device for each of the
    ''' person's card rows that has a non-empty IDRF. For example, three devices and a person with
    ''' two such cards yield six rows.
    ''' </summary>
    Private Sub RegisterCardHolderDataToDeviceNew(ByVal strPersonID As String)
        Dim strSQL As String = ""
        Dim rsData As OleDbDataReader
        Dim hostInfo As System.Net.IPHostEntry
        Dim strDestIPAddress As String, strSystemWorkID As String, strDeviceID As String
        Dim localSenderIPAddress As String = ""

        Dim strSystemWorkID1 As String = "", strDeviceID1 As String = ""


        Cursor.Current = Cursors.WaitCursor
        '****************************************************************
        '*  Determine Sender's IP Address
        '****************************************************************
        hostInfo = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        For i As Integer = 0 To hostInfo.AddressList.Length - 1
            If hostInfo.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                localSenderIPAddress = hostInfo.AddressList(i).ToString()
                Exit For
            End If
        Next

        '****************************************************************
        '*  Restart Communication Module
        '****************************************************************
        strSQL = "SELECT * FROM System_Device ORDER BY SystemWorkID, DeviceID"
        rsData = cmdExcuteReader(strSQL)
        Do While rsData.Read
            strSystemWorkID = rsData("SystemWorkID").ToString
            strDeviceID = rsData("DeviceID").ToString
            strDestIPAddress = rsData("DeviceIP").ToString
            ' Every device is restarted, even if the person has no card rows and the insert below
            ' then adds nothing.
            CommunicationModuleControl(localSenderIPAddress, strDestIPAddress, "RSTART", strSystemWorkID, strDeviceID)
        Loop
        rsData.Close()

        '****************************************************************
        '*  Register Card ID to All Devices
        '****************************************************************
        strSQL = "INSERT INTO Comm_Send_Packet"
        strSQL = strSQL & " (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5, PacketStatus, PacketResult)"
        strSQL = strSQL & " SELECT N'" & localSenderIPAddress & "',"
        strSQL = strSQL & " System_Device.DeviceIP,"
        strSQL = strSQL & " System_Device.SystemWorkID,"
        strSQL = strSQL & " System_Device.DeviceID,"
        strSQL = strSQL & " N'IDR1',"
        ' PacketData1 holds the card's IDIndex and PacketData2 its IDRF value. PacketData3 to
        ' PacketData5 and PacketResult are empty, and PacketStatus is 'SW'.
        strSQL = strSQL & " Data_Person_Cardholder.IDIndex,"
        strSQL = strSQL & " Data_Person_Cardholder.IDRF,"
        strSQL = strSQL & " '','','',N'SW',''"
        ' The CROSS JOIN pairs each qualifying card row with every device, so no device-specific
        ' filtering happens here.
        strSQL = strSQL & " FROM Data_Person_Cardholder CROSS JOIN System_Device"
        ' Rows with an empty IDRF are skipped. A NULL IDRF is skipped as well, because a
        ' comparison with NULL is never true in SQL.
        strSQL = strSQL & " WHERE Data_Person_Cardholder.IDRF <> N'' AND Data_Person_Cardholder.PersonID = N'" & Replace(strPersonID, "'", "''") & "'"
        strSQL = strSQL & " ORDER BY Data_Person_Cardholder.IDIndex"
        cmdExcuteNonQuery(strSQL)

        Cursor.Current = Cursors.Default
    End Sub

#End Region

End Class
