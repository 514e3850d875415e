' Pushes cardholder records to, or removes them from, the access-control devices chosen on the
' batch upload tab. The checked devices are read from System_Device. Each one is sent an RSTART
' through CommunicationModuleControl, and its SystemWorkID, DeviceID and IP are kept in an array.
' Cardholders that match the filter controls and have a card number are then logged one by one,
' and commands for them are queued through InsertUploadDataToDevice. Registration replays that
' person's stored packets from Comm_Send_Packet_Cardholder, and removal queues IDD0 to every
' selected device. A wait dialog shows progress, and a CommunicationStatus dialog opens once
' queuing ends.
Imports System
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports CyteTecon
Imports CyteTecon.Common
Imports CyteTecon.CommonFunctions
Imports CyteTecon.CommunicationFunctions
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.LogManagement
Imports UNIONCOMM.SDK.UCBioBSP

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods"
    ''' <summary>
    ''' paType "Reg" takes the registration path, and any other value takes the removal path. A
    ''' device must be checked for anything to happen. Checking cardholders is optional and only
    ''' narrows the set chosen by the filter fields.
    ''' </summary>
    Private Sub BatchRegUnregCardHolderDataToDevice(ByVal paType As String)
        Dim vCHRCheckedAll As Boolean
        Dim vDeviceCheckedAll As Boolean
        Dim vRsSql As OleDbDataReader
        Dim vRsDevice As OleDbDataReader
        Dim vRsCount As OleDbDataReader

        ' Both ID arrays start with one element and are resized only when a partial selection is
        ' made. Otherwise they are not read.
        Dim vCHRIDs() As Integer = New Integer(0) {}
        Dim vDeviceIDs() As Integer = New Integer(0) {}
        Dim vSql As String = ""
        Dim vWhere As String = ""
        Dim vOrder As String = ""

        Dim vSystemWorkID As String
        Dim vDeviceID As String
        Dim vDeviceIP As String

        Dim vCardHolderCount As Integer = 0

        Dim ipEntry As System.Net.IPHostEntry

        Dim vSenderIPAddress As String = ""

        Dim vPacketCommand As String
        Dim vPacketData1 As String
        Dim vPacketData2 As String
        Dim vPacketData3 As String
        Dim vPacketData4 As String
        Dim vPacketData5 As String
        Dim vReceiverIPAddress As String
        Dim vReceiverSystemID As String
        Dim vReceiverID As String
        Dim vWCFServiceIP As String
        Dim vNotChekedController As Boolean
        Dim vHasChekedController As Boolean

        Dim vCardHolderIndex As String = ""
        Dim vCardHolderID As String = ""
        Dim vIndiIDRF As String = ""

        Dim vLogData1 As String
        Dim vLogData2 As String
        Dim vLogData3 As String
        Dim vLogData4 As String
        Dim vLogData5 As String
        Dim vLogData As String

        ' Each row holds SystemWorkID in column 0, DeviceID in column 1 and DeviceIP in column 2.
        ' The array is resized to the device count before it is filled.
        Dim vDeviceArray(,) As String = New String(0, 2) {}

        Dim vCardholderRightValue As String = ""

        Dim vDateFrom As String
        Dim vDateTo As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim ts As New System.Drawing.Size(1200, 80)
        Using fdlgWait As New DevExpress.Utils.WaitDialogForm(msg0904, msg0901, ts)
            ' The first IPv4 address of the local host becomes the sender address for every
            ' command. If the host has none, the sender address stays an empty string.
            ipEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

            For ip As Integer = 0 To ipEntry.AddressList.Length - 1
                If ipEntry.AddressList(ip).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    vSenderIPAddress = ipEntry.AddressList(ip).ToString()
                    Exit For
                End If
            Next

            ' Item 0 of each checklist acts as the check-all entry. If no cardholder is checked,
            ' both flags stay False, so no name filter is added later and every cardholder passing
            ' the other filters is processed.
            If clbBatchCardHolderList.CheckedItemsCount <> 0 Then
                vCHRCheckedAll = VB.IIf(clbBatchCardHolderList.Items(0).CheckState = CheckState.Checked, True, False)
                vHasChekedController = VB.IIf(clbBatchCardHolderList.CheckedItemsCount <> 0, True, False)
                If vCHRCheckedAll = False And vHasChekedController = True Then
                    ' Only list indexes from 1 upward are collected, skipping the check-all entry.
                    ' For example, with items 2 and 5 checked, vCHRIDs becomes {2, 5}.
                    ReDim vCHRIDs(clbBatchCardHolderList.CheckedItemsCount - 1)
                    Dim i As Integer = 0
                    For x As Integer = 1 To clbBatchCardHolderList.ItemCount - 1
                        If clbBatchCardHolderList.Items(x).CheckState = CheckState.Checked Then
                            vCHRIDs(i) = x
                            i += 1
                        End If
                    Next
                End If
            End If
            ' With no device checked, the method returns at the Else branch below before any
            ' cardholder query or upload runs.
            If clbBatchCardHolderController.CheckedItemsCount <> 0 Then
                vDeviceCheckedAll = VB.IIf(clbBatchCardHolderController.Items(0).CheckState = CheckState.Checked, True, False)
                vNotChekedController = VB.IIf(clbBatchCardHolderController.CheckedItemsCount <> 0, True, False)

                vSql = "SELECT * FROM System_Device"
                vWhere = " WHERE 1=1"
                vOrder = ""

                If vDeviceCheckedAll = False And vNotChekedController = True Then
                    ReDim vDeviceIDs(clbBatchCardHolderController.CheckedItemsCount - 1)
                    Dim i As Integer = 0
                    For x As Integer = 1 To clbBatchCardHolderController.ItemCount - 1
                        If clbBatchCardHolderController.Items(x).CheckState = CheckState.Checked Then
                            vDeviceIDs(i) = x
                            i += 1
                        End If
                    Next
                    ' With devices A and B checked, this builds WHERE 1=1 AND (DeviceName = N'A'
                    ' OR DeviceName = N'B'). Doubling single quotes keeps a name like O'Hara
                    ' inside the string literal.
                    vWhere = vWhere + " AND ("
                    For x As Integer = 0 To vDeviceIDs.GetLength(0) - 1
                        If x > 0 Then
                            vWhere = vWhere + " OR "
                        End If
                        vWhere = vWhere + "DeviceName = N'" & clbBatchCardHolderController.Items(vDeviceIDs(x)).ToString().Replace("'", "''") & "'"
                    Next
                    vWhere = vWhere + ")"
                End If
                vSql = vSql & vWhere & "  ORDER BY SystemWorkID, DeviceID"
                vOrder = vWhere

                vRsDevice = cmdExcuteReader(vSql)

                vCardHolderCount = 0

                ' The count query reuses the same WHERE text, so the array gets one row for each
                ' device the open device reader returns.
                vSql = "SELECT COUNT(*) AS DEVICECOUNT FROM System_Device"
                vSql = vSql & vWhere
                vRsCount = cmdExcuteReader(vSql)
                While vRsCount.Read() = True
                    vCardHolderCount = CInt(vRsCount("DEVICECOUNT").ToString())
                End While
                vRsCount.Close()
                ReDim vDeviceArray(vCardHolderCount - 1, 2)
                Dim vDeviceIndex As Integer = 0
                While vRsDevice.Read() = True
                    vSystemWorkID = vRsDevice("SystemWorkID").ToString()
                    vDeviceID = vRsDevice("DeviceID").ToString()
                    vDeviceIP = vRsDevice("DeviceIP").ToString()
                    vDeviceArray(vDeviceIndex, 0) = vSystemWorkID
                    vDeviceArray(vDeviceIndex, 1) = vDeviceID
                    vDeviceArray(vDeviceIndex, 2) = vDeviceIP

                    ' Each selected device is sent RSTART as it is read, before any cardholder
                    ' command is queued for it.
                    CommunicationModuleControl(vSenderIPAddress, vDeviceIP, "RSTART", vSystemWorkID, vDeviceID)
                    vDeviceIndex += 1
                End While
                vRsDevice.Close()
            Else
                Return
            End If

            ' The RIGHT OUTER JOIN to Data_Person keeps every person row. The card-number
            ' condition added below then drops persons with no cardholder record or an empty IDRF.
            vSql = "                  SELECT"
            vSql = vSql & "     Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF,"
            vSql = vSql & "     Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.TitleName,"
            vSql = vSql & "     Data_Person_Cardholder.IndiAccessRightUse"
            vSql = vSql & " FROM Data_AccessRight_Master AS Data_AccessRight_Master_2 RIGHT OUTER JOIN"
            vSql = vSql & "     Data_Person_Cardholder ON Data_AccessRight_Master_2.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 LEFT OUTER JOIN"
            vSql = vSql & "     Data_AccessRight_Master AS Data_AccessRight_Master_1 ON "
            vSql = vSql & "     Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Master_1.AccessRightID LEFT OUTER JOIN"
            vSql = vSql & "     Data_AccessRight_Master ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Master.AccessRightID RIGHT OUTER JOIN"
            vSql = vSql & "     Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
            vWhere = " WHERE 1=1"
            If teBatchCHRID.Text.Trim() <> "" Then
                ' Each text filter is added only when filled and is matched by exact equality, not
                ' by partial match.
                vWhere = vWhere + " AND Data_Person.PersonID = N'" & teBatchCHRID.Text.Trim().Replace("'", "''") & "'"
            End If

            If teBatchCHRName.Text.Trim() <> "" Then
                vWhere = vWhere + " AND Data_Person.PersonLastName = N'" & teBatchCHRName.Text.Trim().Replace("'", "''") & "'"
            End If

            If teBatchCHRCardNo.Text.Trim() <> "" Then
                vWhere = vWhere + " AND Data_Person_Cardholder.IDRF = N'" & teBatchCHRCardNo.Text.Trim().Replace("'", "''") & "'"
            End If

            ' This condition is always applied, so cardholders without a card number never reach a
            ' device in either mode.
            vWhere = vWhere + " AND Data_Person_Cardholder.IDRF Is Not NULL AND Data_Person_Cardholder.IDRF <> ''"

            If cbeBatchCHRCompany.Text <> "" Then
                vWhere = vWhere + " AND Data_Person.CompanyName = N'" & cbeBatchCHRCompany.Text.Trim().Replace("'", "''") & "'"
            End If
            If cbeBatchCHRDepartment.Text <> "" Then
                vWhere = vWhere + " AND Data_Person.DepartmentName = N'" & cbeBatchCHRDepartment.Text.Trim().Replace("'", "''") & "'"
            End If

            ' Checked cardholders are matched by PersonLastName, so every person sharing a checked
            ' last name is included.
            If vCHRCheckedAll = False And vHasChekedController = True Then
                Dim i As Integer = 0
                vWhere = vWhere + " AND ("
                For x As Integer = 0 To vCHRIDs.GetLength(0) - 1
                    If x > 0 Then
                        vWhere = vWhere + " OR "
                    End If
                    vWhere = vWhere + "Data_Person.PersonLastName = N'" & clbBatchCardHolderList.Items(vCHRIDs(x)).ToString().Replace("'", "''") & "'"
                Next
                vWhere = vWhere + ")"
            End If


            If ceBatchCHRRegistrationDate.Checked = True Then
                ' Both ends of the range are inclusive. The dates are compared as yyyyMMdd text
                ' against PersonRegistrationDate.
                vDateFrom = Format(dtBatchCHRRegistrationStartDate.DateTime, "yyyyMMdd")
                vDateTo = Format(dtBatchCHRRegistrationEndDate.DateTime, "yyyyMMdd")
                vWhere = vWhere + " AND Data_Person.PersonRegistrationDate >= N'" + vDateFrom + "' AND Data_Person.PersonRegistrationDate <= N'" + vDateTo + "'"
            End If
            If cbeBatchCHRAccessRight.Text <> "" Then
                vCardholderRightValue = ""
                ' getID turns the displayed access-right name into its ID. A cardholder matches if
                ' that ID sits in any of the ten IDAccessRightID slots.
                vCardholderRightValue = getID("", cbeBatchCHRAccessRight.Text.Trim(), "AccessRight")
                vCardholderRightValue = vCardholderRightValue.Replace("'", "''")
                vWhere = vWhere + " AND (Data_Person_Cardholder.IDAccessRightID1 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID2 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID3 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID4 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID5 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID6 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID7 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID8 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID9 = N'" & vCardholderRightValue & "' OR "
                vWhere = vWhere + "               Data_Person_Cardholder.IDAccessRightID10 = N'" & vCardholderRightValue & "')"
            End If

            vSql = vSql & vWhere & " ORDER BY Data_Person.PersonID"
            vRsSql = cmdExcuteReader(vSql)

            Dim vMessageArray(4) As String
            Dim vMessageArrayIndex As Integer = 0

            Dim vOrderNumber As Integer = 1
            ' The progress total is the grid's row count taken before the loop, not the number of
            ' rows this query returns.
            Dim vGridRowNumber As Integer = gvCardCardHolderList.RowCount
            While vRsSql.Read() = True
                vCardHolderID = vRsSql("PersonID").ToString()
                vCardHolderIndex = vRsSql("IDIndex").ToString()
                vIndiIDRF = vRsSql("IDRF").ToString()
                vLogData2 = vRsSql("PersonLastName").ToString()
                vLogData3 = vRsSql("CompanyName").ToString()
                vLogData4 = vRsSql("DepartmentName").ToString()
                vLogData5 = vRsSql("TitleName").ToString()

                ' Both paths write a user-management log entry for the cardholder before queuing
                ' commands, using the tab caption and button caption as the action text.
                If paType = "Reg" Then
                    vLogData = vCardHolderID & " - " & vLogData2 & " - " & vLogData3 & " - " & vLogData4 & " - " & vLogData5
                    vLogData1 = ""
                    SaveUserManagementLog(gLoginID, vCardHolderID, "BatchSave", tabBatchUploadCardHolder.Text & " - " & btBatchCHRRegister.Text, vLogData, vLogData1)
                    vSql = "SELECT * FROM Comm_Send_Packet_Cardholder"
                    ' Stored packets are keyed by PersonID in PacketData1 and card number in
                    ' PacketData2. Each matching row names the target device and carries the
                    ' command and data to resend.
                    vSql = vSql + " WHERE PacketData1 = N'" + vCardHolderID.Replace("'", "''") + "' AND PacketData2 = N'" + vIndiIDRF.Replace("'", "''") + "'"
                    vRsDevice = cmdExcuteReader(vSql)
                    While vRsDevice.Read() = True
                        ' The local address is passed as the receiver address, while the device's
                        ' own IP, looked up in System_Device, is passed as the WCF service
                        ' address.
                        vReceiverIPAddress = vSenderIPAddress
                        vReceiverSystemID = vRsDevice("SystemWorkID").ToString
                        vReceiverID = vRsDevice("DeviceID").ToString
                        vWCFServiceIP = getFieldValueWhere("DeviceIP", "System_Device", "SystemWorkID = N'" + vReceiverSystemID.Replace("'", "''") + "' AND DeviceID = N'" + vReceiverID.Replace("'", "''") + "'")

                        vPacketCommand = vRsDevice("PacketCommand").ToString()
                        vPacketData1 = vRsDevice("PacketData1").ToString()
                        vPacketData2 = vRsDevice("PacketData2").ToString()
                        vPacketData3 = vRsDevice("PacketData3").ToString()
                        vPacketData4 = vRsDevice("PacketData4").ToString()
                        vPacketData5 = vRsDevice("PacketData5").ToString()
                        ' When the check-all device entry is set, every stored packet is forwarded
                        ' without consulting the array. Otherwise a packet is forwarded only if
                        ' its SystemWorkID and DeviceID match a selected device, and at most once
                        ' because of Exit For.
                        If vDeviceCheckedAll = True Then
                            InsertUploadDataToDevice(vReceiverSystemID, vReceiverID, vReceiverIPAddress, vWCFServiceIP, vPacketCommand, vPacketData1, vPacketData2, vPacketData3, vPacketData4, vPacketData5, "", "SW")
                        Else
                            For i As Integer = 0 To vCardHolderCount - 1
                                vSystemWorkID = vDeviceArray(i, 0)
                                vDeviceID = vDeviceArray(i, 1)
                                vDeviceIP = vDeviceArray(i, 2)
                                If vSystemWorkID = vReceiverSystemID And vDeviceID = vReceiverID Then
                                    InsertUploadDataToDevice(vReceiverSystemID, vReceiverID, vReceiverIPAddress, vWCFServiceIP, vPacketCommand, vPacketData1, vPacketData2, vPacketData3, vPacketData4, vPacketData5, "", "SW")
                                    Exit For
                                End If
                            Next
                        End If
                    End While
                    vRsDevice.Close()
                Else
                    vLogData = vCardHolderID & " - " & vLogData2 & " - " & vLogData3 & " - " & vLogData4 & " - " & vLogData5
                    vLogData1 = ""
                    SaveUserManagementLog(gLoginID, vCardHolderID, "BatchDelete", tabBatchUploadCardHolder.Text & " - " & btBatchCHRUnregister.Text, vLogData, vLogData1)
                    ' Removal does not use stored packets. It queues IDD0 with the person ID and
                    ' card number to every selected device, so a device that never held the card
                    ' still receives the command.
                    For i As Integer = 0 To vCardHolderCount - 1
                        vSystemWorkID = vDeviceArray(i, 0)
                        vDeviceID = vDeviceArray(i, 1)
                        vDeviceIP = vDeviceArray(i, 2)
                        InsertUploadDataToDevice(vSystemWorkID, vDeviceID, vSenderIPAddress, vDeviceIP, "IDD0", vCardHolderID, vIndiIDRF, "", "", "", "", "SW")
                    Next
                End If
                ' For the 3rd of 12 rows, 3/12 = 0.25 is shown as a percentage, followed by
                ' "(3/12)".
                fdlgWait.Caption = msg0904 + " (" & VB.FormatPercent(vOrderNumber / vGridRowNumber) & ") -  " & "(" & vOrderNumber & "/" & vGridRowNumber & ")"
                vOrderNumber += 1
            End While
            vRsSql.Close()
        End Using

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' The status dialog opens after the wait dialog has been disposed. It is told the sender
        ' address and the "CARDHOLDER" communication type so it can follow the queued commands.
        Dim vStatus As CyteTecon.CommunicationStatus = New CyteTecon.CommunicationStatus()
        vStatus.gSenderIPAddress = vSenderIPAddress
        vStatus.gCommunicationType = "CARDHOLDER"
        vStatus.gCommunicationTypeName = lbCardholderTitle.Text
        vStatus.ShowDialog(Me)
    End Sub

#End Region

End Class
