' Queues card-holder registration and removal commands for access-control devices by writing rows
' into the Comm_Send_Packet table, and tells each target device's communication module to start
' with "RSTART". The batch method builds SQL from the form's filter controls and check lists:
' first the set of selected devices, then the matching card holders. It then sends their card
' numbers in groups of seven, with one packet row per selected device. Each method finds the local
' IPv4 sender address first and sends "RSTART" to the devices before it inserts any rows. It then
' shows a CommunicationStatus window for that sender address.
Imports System.Net.Sockets
Imports DevExpress.Utils
Imports CyteTecon
Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variable Message Multi Language"
#End Region

    ''' <summary>
    ''' Doubles each single quote so that a value can sit inside an N'...' SQL literal, and turns
    ''' Nothing into an empty string; for example O'Neil becomes O''Neil. Form text, list item text
    ''' and database values pass through it before they are joined into the queries below.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal paValue As String) As String
        If paValue Is Nothing Then Return ""
        Return paValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' paType "Reg" selects packet command "IDRB" and log function "BatchSave"; any other value
    ''' selects "IDDB" and "BatchDelete". Nothing is queued unless at least one controller is
    ''' checked. In that case the method returns early, leaving the cursor as the wait cursor and
    ''' showing no status window.
    ''' </summary>
    Private Sub BatchRegUnregCardHolderDataToDeviceNew(ByVal paType As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strWhereController As String = ""

        ' l_Index and l_ControllerIndex start as one-element arrays and are replaced only when
        ' individual items, rather than the first "all" item, are checked.
        Dim l_Index() As Integer = New Integer() {0}
        Dim l_ControllerIndex() As Integer = New Integer() {0}

        Dim l_blnCheckAll As Boolean
        Dim l_blnCheckOne As Boolean

        Dim l_blnCheckAllController As Boolean
        Dim l_blnCheckOneController As Boolean

        Dim l_strSender As String = ""
        Dim l_strCardHolderInfo As String = ""
        Dim l_strPersonID As String = ""
        Dim l_strCardIndex As String = ""
        Dim l_strCardNo As String = ""

        Dim l_intChkCardController As Integer = 0
        Dim l_DeviceReader As OleDb.OleDbDataReader
        Dim l_CardController As OleDb.OleDbDataReader
        Dim l_Count As OleDb.OleDbDataReader
        Dim l_intDivice As Integer
        Dim l_intDataCount = 0

        Dim l_HostList As Net.IPHostEntry

        ' Grows to one row per selected device, with columns SystemWorkID, DeviceID and DeviceIP,
        ' once the device count is known.
        Dim l_DeviceDetails(,) As String = New String(0, 2) {}

        Dim l_strSystemWorkID As String
        Dim l_strDeviceID As String
        Dim l_strDeviceQuery As String
        Dim l_strCommand As String

        Cursor.Current = Cursors.WaitCursor

        Dim l_Title As String
        Dim l_Caption As String
        Dim l_differenceSize As Size = New Size(1200, 80)

        l_Title = msg0904
        l_Caption = msg0901

        Using l_WaitForm As New DevExpress.Utils.WaitDialogForm(l_Title, l_Caption, l_differenceSize)

            ' Takes the first IPv4 address of the local host as the sender address. If the host
            ' has none, l_strSender stays empty and that value is written into the packet rows.
            l_HostList = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())

            For l_intChkCardController = 0 To l_HostList.AddressList.Length - 1
                If l_HostList.AddressList(l_intChkCardController).AddressFamily() = AddressFamily.InterNetwork Then

                    l_strSender = l_HostList.AddressList(l_intChkCardController).ToString
                    Exit For

                End If
            Next

            ' Item 0 of the card-holder list works as a "check all" entry: when it is checked, no
            ' name filter is added. Inside this branch l_blnCheckOne is always True, because
            ' CheckedItemsCount is already nonzero. If nothing is checked, both flags stay False
            ' and the card-holder query gets no name restriction.
            If clbBatchCardHolderList.CheckedItemsCount <> 0 Then
                l_blnCheckAll = CBool(IIf(clbBatchCardHolderList.Items(0).CheckState = CheckState.Checked, True, False))
                l_blnCheckOne = CBool(IIf(clbBatchCardHolderList.CheckedItemsCount = 0, False, True))

                If l_blnCheckAll = False And l_blnCheckOne = True Then
                    ' In this branch item 0 is unchecked, so CheckedItemsCount equals the number
                    ' of checked items from index 1 on, and the array is filled exactly.
                    l_Index = New Integer(0 To clbBatchCardHolderList.CheckedItemsCount - 1) {}

                    ' Start check one
                    Dim l_i As Integer = 0
                    For i As Integer = 1 To clbBatchCardHolderList.ItemCount - 1
                        If clbBatchCardHolderList.Items(i).CheckState = CheckState.Checked Then
                            l_Index(l_i) = i
                            l_i += 1
                        End If
                    Next
                    ' End check one
                End If
            End If

            ' The controller list follows the same "item 0 means all" rule. When item 0 is
            ' checked, strWhere stays " WHERE 1=1" and every row of System_Device is selected.
            If clbBatchCardHolderController.CheckedItemsCount <> 0 Then
                l_blnCheckAllController = CBool(IIf(clbBatchCardHolderController.Items(0).CheckState = CheckState.Checked, True, False))
                l_blnCheckOneController = CBool(IIf(clbBatchCardHolderController.CheckedItemsCount = 0, False, True))

                strSQL = "SELECT * FROM System_Device"

                ' "1=1" lets each later condition be appended with a leading AND, whether or not
                ' earlier conditions were added.
                strWhere = " WHERE 1=1"
                strWhereController = ""

                If l_blnCheckAllController = False And l_blnCheckOneController = True Then

                    l_ControllerIndex = New Integer(0 To clbBatchCardHolderController.CheckedItemsCount - 1) {}

                    ' Start check one
                    Dim l_j As Integer = 0
                    For i As Integer = 1 To clbBatchCardHolderController.ItemCount - 1
                        If clbBatchCardHolderController.Items(i).CheckState = CheckState.Checked Then
                            l_ControllerIndex(l_j) = i
                            l_j += 1
                        End If
                    Next
                    ' End check one
                    strWhere = strWhere & " AND ("
                    For i As Integer = 0 To l_ControllerIndex.GetLength(0) - 1
                        If i > 0 Then
                            strWhere = strWhere & " OR "
                        End If
                        strWhere = strWhere & "DeviceName = N'" & EscapeSqlText(clbBatchCardHolderController.Items(l_ControllerIndex(i)).ToString) & "'"
                    Next

                    strWhere = strWhere & ")"
                End If

                strSQL = strSQL & strWhere & "  ORDER BY SystemWorkID, DeviceID"
                ' The device filter is kept so that the packet INSERT...SELECT statements and the
                ' access-group pass below reach the same devices that received "RSTART" here.
                strWhereController = strWhere
                l_DeviceReader = DatabaseHelper.cmdExcuteReader(strSQL)

                l_intDataCount = 0
                ' The count sizes l_DeviceDetails. For example, 3 matching devices give a 3-by-3
                ' array; 0 devices give an array with no rows, and the read loop below does not
                ' run.
                strSQL = "SELECT COUNT(*) AS DEVICECOUNT FROM System_Device"
                strSQL = strSQL & strWhere
                l_Count = DatabaseHelper.cmdExcuteReader(strSQL)

                While l_Count.Read
                    l_intDataCount = CInt(l_Count.Item("DEVICECOUNT").ToString)
                End While

                l_Count.Close()

                l_DeviceDetails = New String(0 To l_intDataCount - 1, 0 To 2) {}

                Dim l_intRowCount As Integer = 0
                While l_DeviceReader.Read
                    l_strSystemWorkID = l_DeviceReader.Item("SystemWorkID").ToString
                    l_strDeviceID = l_DeviceReader.Item("DeviceID").ToString
                    l_strDeviceQuery = l_DeviceReader.Item("DeviceIP").ToString

                    l_DeviceDetails(l_intRowCount, 0) = l_strSystemWorkID
                    l_DeviceDetails(l_intRowCount, 1) = l_strDeviceID
                    l_DeviceDetails(l_intRowCount, 2) = l_strDeviceQuery

                    ' Each selected device gets "RSTART" before any packet rows for it are
                    ' inserted further down.
                    CommunicationFunctions.CommunicationModuleControl(l_strSender, l_strDeviceQuery, "RSTART", l_strSystemWorkID, l_strDeviceID)

                    l_intRowCount = l_intRowCount + 1
                End While

                l_DeviceReader.Close()
            Else
                Exit Sub
            End If

            ' Data_Person is the right-most RIGHT OUTER JOIN, so persons drive the rows; they are
            ' joined to their card-holder rows and to three aliases of Data_AccessRight_Master.
            ' The IDRF conditions added later drop persons that have no card-holder row.
            strSQL = "                  SELECT"
            strSQL = strSQL & "     Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF,"
            strSQL = strSQL & "     Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.TitleName,"
            strSQL = strSQL & "     Data_Person_Cardholder.IndiAccessRightUse"
            strSQL = strSQL & " FROM Data_AccessRight_Master AS Data_AccessRight_Master_2 RIGHT OUTER JOIN"
            strSQL = strSQL & "     Data_Person_Cardholder ON Data_AccessRight_Master_2.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 LEFT OUTER JOIN"
            strSQL = strSQL & "     Data_AccessRight_Master AS Data_AccessRight_Master_1 ON "
            strSQL = strSQL & "     Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Master_1.AccessRightID LEFT OUTER JOIN"
            strSQL = strSQL & "     Data_AccessRight_Master ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Master.AccessRightID RIGHT OUTER JOIN"
            strSQL = strSQL & "     Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"

            ' strWhere is reused from the device query and reset here. Each text box or combo box
            ' that is filled adds an exact-match condition.
            strWhere = " WHERE 1=1"
            If teBatchCHRID.Text.Trim <> "" Then
                strWhere = strWhere + " AND Data_Person.PersonID = N'" & EscapeSqlText(teBatchCHRID.Text.Trim) & "'"
            End If
            If teBatchCHRName.Text.Trim <> "" Then
                strWhere = strWhere + " AND Data_Person.PersonLastName = N'" & EscapeSqlText(teBatchCHRName.Text.Trim) & "'"
            End If
            If teBatchCHRCardNo.Text.Trim <> "" Then
                strWhere = strWhere + " AND Data_Person_Cardholder.IDRF = N'" & EscapeSqlText(teBatchCHRCardNo.Text.Trim) & "'"
            End If

            ' Only rows with a non-null, non-empty card number are sent, because the card number
            ' is what goes into the packet data.
            strWhere = strWhere + " AND Data_Person_Cardholder.IDRF Is Not NULL AND Data_Person_Cardholder.IDRF <> ''"

            If cbeBatchCHRCompany.Text <> "" Then
                strWhere = strWhere + " AND Data_Person.CompanyName = N'" & EscapeSqlText(cbeBatchCHRCompany.Text.Trim) & "'"
            End If
            If cbeBatchCHRDepartment.Text <> "" Then
                strWhere = strWhere + " AND Data_Person.DepartmentName = N'" & EscapeSqlText(cbeBatchCHRDepartment.Text.Trim) & "'"
            End If

            ' Uses the flags computed from the card-holder list above. Each checked item's text is
            ' matched against PersonLastName, so persons sharing a checked name are all included.
            If l_blnCheckAll = False And l_blnCheckOne = True Then
                Dim l_i As Integer = 0
                strWhere = strWhere & " AND ("
                For i As Integer = 0 To l_Index.GetLength(0) - 1
                    If i > 0 Then
                        strWhere = strWhere & " OR "
                    End If
                    strWhere = strWhere & "Data_Person.PersonLastName = N'" & EscapeSqlText(clbBatchCardHolderList.Items(l_Index(i)).ToString) & "'"
                Next
                strWhere = strWhere & ")"
            End If

            If ceBatchCHRRegistrationDate.Checked = True Then
                ' Both bounds are formatted as eight-digit yyyyMMdd strings and compared as text,
                ' which orders the same way as the dates when PersonRegistrationDate is stored in
                ' that format.
                Dim l_StartDate As String = Format(dtBatchCHRRegistrationStartDate.DateTime, "yyyyMMdd")
                Dim l_EndDate As String = Format(dtBatchCHRRegistrationEndDate.DateTime, "yyyyMMdd")

                strWhere = strWhere & " AND Data_Person.PersonRegistrationDate >= N'" + l_StartDate + "'" & " AND Data_Person.PersonRegistrationDate <= N'" + l_EndDate + "'"
            End If

            If cbeBatchCHRAccessRight.Text <> "" Then
                Dim l_strAccessRightID As String = ""

                ' getID turns the access right's display text from the combo box into its ID. A
                ' card holder matches if that ID appears in any of the ten IDAccessRightID slots.
                l_strAccessRightID = EscapeSqlText(CyteTecon.CommonFunctions.getID("", cbeBatchCHRAccessRight.Text.Trim, "AccessRight"))

                strWhere = strWhere & " AND (Data_Person_Cardholder.IDAccessRightID1 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID2 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID3 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID4 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID5 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID6 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID7 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID8 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID9 = N'" + l_strAccessRightID + "' OR "
                strWhere = strWhere & "               Data_Person_Cardholder.IDAccessRightID10 = N'" + l_strAccessRightID + "')"
            End If

            strSQL = strSQL & strWhere
            strSQL = strSQL & " ORDER BY PersonID"

            l_CardController = DatabaseHelper.cmdExcuteReader(strSQL)

            Dim l_PacketData(0 To 6) As String
            Dim l_intDataCount1 As Integer = 0
            Dim l_strPacketData As String
            Dim l_strCommandType As String

            Dim l_intLoopStart As Integer = 1
            Dim l_intLoopEnd As Integer = 6
            Dim l_intCounter As Integer = 0
            Dim cmd As String

            ' The command name sent in PacketCommand is the only difference between the
            ' registration packets and the removal packets.
            Dim l_strCardIndexName As String = "IDRB"

            If paType = "Reg" Then
                l_strCardIndexName = "IDRB"
            Else
                l_strCardIndexName = "IDDB"
            End If

            ' The seven slots all start with the same fixed value and are reset to it after each
            ' full batch. A full batch therefore always carries seven card numbers.
            l_PacketData = {"FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", _
                            "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF"}

            Dim l_intRow = 1
            ' The progress total comes from gvCardCardHolderList's row count, not from the number
            ' of rows this reader returns.
            l_intDataCount1 = gvCardCardHolderList.RowCount

            While l_CardController.Read
                l_strPersonID = l_CardController.Item("PersonID").ToString
                l_strCardIndex = l_CardController.Item("IDIndex").ToString
                l_strCardNo = l_CardController.Item("IDRF").ToString

                Dim l_strPersonLastName As String = l_CardController.Item("PersonLastName").ToString
                Dim l_strCompanyName As String = l_CardController.Item("CompanyName").ToString
                Dim l_strDepartmentName As String = l_CardController.Item("DepartmentName").ToString
                Dim l_strTitleName As String = l_CardController.Item("TitleName").ToString

                l_strCardHolderInfo = l_strPersonID & " - " & l_strPersonLastName & " - " & l_strCompanyName & " - " & l_strDepartmentName & " - " & l_strTitleName
                Dim l_strFunc As String = ""
                Dim l_strFuncName As String = ""
                Dim l_strTaskName As String = ""

                If paType = "Reg" Then
                    l_strFunc = "BatchSave"
                    l_strFuncName = tabBatchUploadCardHolder.Text + " - " + btBatchCHRRegister.Text
                Else
                    l_strFunc = "BatchDelete"
                    l_strFuncName = tabBatchUploadCardHolder.Text + " - " + btBatchCHRUnregister.Text
                End If

                ' One user-management log entry is written for each card-holder row, before its
                ' card number is added to the batch.
                LogManagement.SaveUserManagementLog(CyteTecon.Common.gLoginID, l_strPersonID, l_strFunc, l_strFuncName, l_strCardHolderInfo, l_strTaskName)

                ' l_intCounter counts the filled slots; its values run from 0 to 6 between
                ' batches.
                l_PacketData(l_intCounter) = (l_strCardNo)
                l_intCounter = l_intCounter + 1

                ' When seven slots are filled, they are joined with "■" and one INSERT...SELECT
                ' adds a row for each device matched by strWhereController, with PacketStatus
                ' 'SW'. For example, 3 selected devices and 7 cards give 3 rows, each holding the
                ' same seven-number string in PacketData1.
                If l_intCounter = 7 Then
                    l_strPacketData = l_PacketData(0) & "■" & l_PacketData(1) & "■" & l_PacketData(2) & "■" & l_PacketData(3) & "■" & l_PacketData(4) & "■" & l_PacketData(5) & "■" & l_PacketData(6)

                    strSQL = "INSERT INTO Comm_Send_Packet"
                    strSQL = strSQL & " (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5, PacketStatus, PacketResult)"
                    ' Only PacketData1 carries data; PacketData2 to PacketData5 and PacketResult
                    ' are empty strings.
                    strSQL = strSQL & " SELECT N'" & l_strSender & "', System_Device.DeviceIP, System_Device.SystemWorkID, System_Device.DeviceID, N'" & l_strCardIndexName & "', N'" & EscapeSqlText(l_strPacketData) & "', '', '','','','SW',''"
                    strSQL = strSQL & " FROM System_Device"
                    strSQL = strSQL & strWhereController
                    strSQL = strSQL & " ORDER BY SystemWorkID, DeviceID"

                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    l_PacketData = {"FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", _
                    "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF"}
                    l_intCounter = 0
                End If

                ' For example, on row 5 of a 20-row grid the caption shows the percentage for
                ' 5/20, that is 25% with the regional number of decimals, followed by "(5/20)".
                l_WaitForm.Caption = msg0904 & " (" _
                    & FormatPercent(l_intRow / l_intDataCount1, -1) _
                    & ") -  (" & l_intRow & "/" & l_intDataCount1 & ")"

                l_intRow = l_intRow + 1

            End While

            ' Sends the partial batch left after the loop, joining only the filled slots and no
            ' reset values. For example, 10 cards give one full batch of 7, then this batch of 3
            ' joined as "a■b■c".
            If l_intCounter > 0 Then
                l_strPacketData = l_PacketData(0)
                If l_intCounter >= 2 Then
                    For i As Integer = 1 To l_intCounter - 1
                        l_strPacketData = l_strPacketData & "■" & l_PacketData(i)
                    Next
                End If

                strSQL = "INSERT INTO Comm_Send_Packet"

                strSQL = strSQL & " (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5, PacketStatus, PacketResult)"

                strSQL = strSQL & " SELECT N'" & l_strSender & "', System_Device.DeviceIP, System_Device.SystemWorkID, System_Device.DeviceID, N'" & l_strCardIndexName & "', N'" & EscapeSqlText(l_strPacketData) & "', '', '','','','SW',''"
                strSQL = strSQL & " FROM System_Device"
                strSQL = strSQL & strWhereController
                strSQL = strSQL & " ORDER BY SystemWorkID, DeviceID"

                DatabaseHelper.cmdExcuteNonQuery(strSQL)
            End If

            l_CardController.Close()

            ' When the access-group function is enabled and the user answers Yes, the method
            ' queues access-group data for the same selected devices. It sends "RSTART" again to
            ' each device, then queues one "IAG0" row for each reader and each access right, then
            ' one "FLW0" row for the device.
            If m_AccessGroupFuncEnable = True Then
                Dim l_enumResult As MsgBoxResult

                l_enumResult = MsgBox(msg0104, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint")

                If l_enumResult = MsgBoxResult.Yes Then

                    Cursor.Current = Cursors.WaitCursor

                    ' Batch register Default Access Group ID 0 to the selected device(s)

                    If clbBatchCardHolderController.CheckedItemsCount <> 0 Then

                        l_blnCheckAllController = CBool(IIf(clbBatchCardHolderController.Items(0).CheckState = CheckState.Checked, True, False))
                        l_blnCheckOneController = CBool(IIf(clbBatchCardHolderController.CheckedItemsCount = 0, False, True))

                        ' Reuses strWhereController, so this pass targets the devices selected in
                        ' the first pass.
                        strSQL = "SELECT * FROM System_Device"

                        strSQL = strSQL & strWhereController & "  ORDER BY SystemWorkID, DeviceID"

                        l_DeviceReader = DatabaseHelper.cmdExcuteReader(strSQL)

                        While l_DeviceReader.Read
                            l_strSystemWorkID = l_DeviceReader.Item("SystemWorkID").ToString
                            l_strDeviceID = l_DeviceReader.Item("DeviceID").ToString
                            l_strDeviceQuery = l_DeviceReader.Item("DeviceIP").ToString

                            ' The device is restarted before its access-group rows are queued,
                            ' which keeps the same start-then-queue order as the card packets.
                            CommunicationFunctions.CommunicationModuleControl(l_strSender, l_strDeviceQuery, "RSTART", l_strSystemWorkID, l_strDeviceID)

                            strSQL = "SELECT * FROM System_Device_Reader"
                            strSQL = strSQL & " WHERE SystemWorkID = N'" + EscapeSqlText(l_strSystemWorkID) + "' AND DeviceID = N'" + EscapeSqlText(l_strDeviceID) + "'"
                            strSQL = strSQL & " ORDER BY SystemWorkID, DeviceID, ReaderID"

                            Dim l_AccessGroupReader As OleDb.OleDbDataReader
                            l_AccessGroupReader = DatabaseHelper.cmdExcuteReader(strSQL)

                            While l_AccessGroupReader.Read
                                Dim l_ReaderID As String = l_AccessGroupReader.Item("ReaderID").ToString

                                strSQL = "SELECT * FROM Data_AccessRight_Master"

                                strWhere = " ORDER BY AccessRightID"

                                Dim l_DoorGroupReader As OleDb.OleDbDataReader
                                ' The whole Data_AccessRight_Master table is read again for each
                                ' reader. A device with 2 readers and 4 access rights therefore
                                ' gets 2 x 4 = 8 "IAG0" rows.
                                l_DoorGroupReader = DatabaseHelper.cmdExcuteReader(strSQL)

                                While l_DoorGroupReader.Read
                                    Dim l_strAccessGroupID As String = l_DoorGroupReader.Item("AccessRightID").ToString

                                    ' Each "IAG0" row carries the access right ID in the first
                                    ' data argument and the reader ID in the second.
                                    CommunicationFunctions.InsertUploadDataToDevice(l_strSystemWorkID, l_strDeviceID, l_strSender, l_strDeviceQuery, "IAG0", _
                                                                 l_strAccessGroupID, l_ReaderID, "", "", "", "", "SW")
                                End While

                                l_DoorGroupReader.Close()
                            End While

                            l_AccessGroupReader.Close()

                            ' "FLW0" is queued once per device, after all of that device's "IAG0"
                            ' rows, with "IAG0" as its data.
                            CommunicationFunctions.InsertUploadDataToDevice(l_strSystemWorkID, l_strDeviceID, l_strSender, l_strDeviceQuery, "FLW0", _
                                                                           "IAG0", "", "", "", "", "", "SW")
                        End While

                        l_DeviceReader.Close()
                    Else
                        Exit Sub
                    End If

                End If
            End If

        End Using

        ' The cursor is reset only after the wait dialog has been disposed by the end of the Using
        ' block. The status window then opens modally, so this method returns only after the user
        ' closes it.
        Cursor.Current = Cursors.Default

        Dim l_CommunicationStatus As New CommunicationStatus
        l_CommunicationStatus.gSenderIPAddress = l_strSender
        l_CommunicationStatus.gCommunicationType = "CARDHOLDER"
        l_CommunicationStatus.gCommunicationTypeName = lbCardholderTitle.Text

        l_CommunicationStatus.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Removes all cards of one person from every device in System_Device, with no device
    ''' selection. All devices are sent "RSTART" first. Then a single INSERT...SELECT cross-joins
    ''' the person's card-holder rows with all devices. No status window is shown.
    ''' </summary>
    Private Sub UnregisterCardHolderDataFromDevice(ByVal strPersonID As String)
        Dim l_strSQL As String = ""
        Dim l_CardController As OleDb.OleDbDataReader
        Dim l_HostList As Net.IPHostEntry

        Dim l_strSystemWorkID As String
        Dim l_strDeviceID As String
        Dim l_strDeviceQuery As String

        Dim l_strSystemMemory As String = ""
        Dim l_strSender As String = ""

        Cursor.Current = Cursors.WaitCursor

        l_HostList = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

        Dim l_intChkCardController As Integer
        For l_intChkCardController = 0 To l_HostList.AddressList.Length - 1
            If l_HostList.AddressList(l_intChkCardController).AddressFamily() = AddressFamily.InterNetwork Then

                l_strSender = l_HostList.AddressList(l_intChkCardController).ToString
                Exit For

            End If
        Next

        l_strSQL = "SELECT * FROM System_Device ORDER BY SystemWorkID, DeviceID"
        l_CardController = DatabaseHelper.cmdExcuteReader(l_strSQL)

        While l_CardController.Read
            l_strSystemWorkID = l_CardController.Item("SystemWorkID").ToString
            l_strDeviceID = l_CardController.Item("DeviceID").ToString
            l_strDeviceQuery = l_CardController.Item("DeviceIP").ToString

            CommunicationFunctions.CommunicationModuleControl(l_strSender, l_strDeviceQuery, "RSTART", l_strSystemWorkID, l_strDeviceID)

        End While


        l_CardController.Close()

        l_strSQL = "INSERT INTO Comm_Send_Packet"
        l_strSQL = l_strSQL & " (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5, PacketStatus, PacketResult)"
        ' Each queued row carries command "IDD0", with the card index in PacketData1 and the card
        ' number in PacketData2, and status 'SW'. For example, a person with 2 cards and 3 devices
        ' gets 6 rows.
        l_strSQL = l_strSQL & " SELECT N'" & l_strSender & "', System_Device.DeviceIP, System_Device.SystemWorkID, System_Device.DeviceID, N'" & "IDD0" & "', Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF, '','','','SW',''"
        l_strSQL = l_strSQL & " FROM Data_Person_Cardholder CROSS JOIN System_Device"
        ' Rows with an empty card number are excluded. A NULL IDRF also fails the <> comparison
        ' under SQL's three-valued logic, so those rows are excluded too.
        l_strSQL = l_strSQL & " WHERE Data_Person_Cardholder.IDRF <> N'' AND Data_Person_Cardholder.PersonID = N'" + EscapeSqlText(strPersonID) + "'"
        l_strSQL = l_strSQL & " ORDER BY Data_Person_Cardholder.IDIndex"

        DatabaseHelper.cmdExcuteNonQuery(l_strSQL)

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Removes one card from every device in System_Device. For each device it sends "RSTART" and
    ''' then queues an "IDD0" row through InsertUploadDataToDevice, passing the person ID and the
    ''' card number as the two data values. The status window is opened with Show, not ShowDialog,
    ''' so this method returns while the window stays open.
    ''' </summary>
    Private Sub UnregisterCardDataFromDevice(ByVal paPersonID As String, ByVal paCardNo As String)
        Dim l_strSQL As String = ""
        Dim l_CardController As OleDb.OleDbDataReader
        Dim l_HostList As Net.IPHostEntry

        Dim l_strSystemWorkID As String
        Dim l_strDeviceID As String
        Dim l_strDeviceIP As String

        Dim l_strSystemMemory As String = ""
        Dim l_strSender As String = ""

        Cursor.Current = Cursors.WaitCursor

        l_HostList = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

        Dim l_intChkCardController As Integer
        For l_intChkCardController = 0 To l_HostList.AddressList.Length - 1
            If l_HostList.AddressList(l_intChkCardController).AddressFamily() = AddressFamily.InterNetwork Then

                l_strSender = l_HostList.AddressList(l_intChkCardController).ToString
                Exit For

            End If
        Next

        l_strSQL = "SELECT * FROM System_Device ORDER BY SystemWorkID, DeviceID"
        l_CardController = DatabaseHelper.cmdExcuteReader(l_strSQL)

        While l_CardController.Read
            l_strSystemWorkID = l_CardController.Item("SystemWorkID").ToString
            l_strDeviceID = l_CardController.Item("DeviceID").ToString
            l_strDeviceIP = l_CardController.Item("DeviceIP").ToString

            CommunicationFunctions.CommunicationModuleControl(l_strSender, l_strDeviceIP, "RSTART", l_strSystemWorkID, l_strDeviceID)

            CommunicationFunctions.InsertUploadDataToDevice(l_strSystemWorkID, l_strDeviceID, l_strSender, l_strDeviceIP, "IDD0", _
                                                            paPersonID, paCardNo, "", "", "", "", "SW")
        End While

        l_CardController.Close()

        Cursor.Current = Cursors.Default

        Dim l_CommunicationStatus As New CommunicationStatus
        l_CommunicationStatus.gSenderIPAddress = l_strSender
        l_CommunicationStatus.gCommunicationType = "CARDHOLDER"
        l_CommunicationStatus.gCommunicationTypeName = lbCardholderTitle.Text

        l_CommunicationStatus.Show(Me)

    End Sub

    Private Sub BatchRegAccessGroupDataToDevice()

    End Sub

End Class
