' Handles batch maintenance of cardholders on the ZenneVio form. It writes edited company,
' department, title, access-right and validity fields back to the database. It queues the card
' numbers of modified cardholders for each device listed in System_Device. It deletes each person
' that matches the batch search filters, along with their biometric, attendance and pending-packet
' rows, and it imports photo files named after each PersonID. Every SQL statement is built as a
' string, and free text goes through SqlText before it is placed inside an N'...' literal; the
' upload routines read marker columns from gvCardModiCardHolderList and finish by opening a
' CommunicationStatus window, while the delete routine reruns the batch search afterwards.
Imports System.Data.OleDb
Imports System.IO
Imports System.Net.Sockets
Imports System.Net
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports CyteTecon
Imports System.Math
Imports DevExpress.XtraTab

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaration"

#Region "Access right variables"
#End Region

#Region "System Message Variables"
#End Region

#Region "Controls"
#End Region

#End Region

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal without ending
    ''' it; for example O'Neil becomes O''Neil. No other quoting or escaping is done here.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

#Region "Batch Update (Modified)"

    ''' <summary>
    ''' Writes one edited cardholder back in two UPDATE statements: first the person row keyed by
    ''' PersonID, then the cardholder row keyed by PersonID and IDIndex. Company, department, title
    ''' and access-right names are turned into IDs with getID. Returns True only when neither
    ''' statement throws; any exception is swallowed and gives False, and because the statements run
    ''' separately, a failure in the second leaves the first update in place.
    ''' </summary>
    Private Function UpdateModifiedCardHolderData(ByVal paPersonID As String, ByVal paPersonName As String, ByVal paCompanyName As String _
                                            , ByVal paDepartmentName As String, ByVal paTitleName As String _
                                            , ByVal paIDIndex As String, ByVal paIDRF As String _
                                            , ByVal paIDAccessRight1 As String, ByVal paIDAccessRight2 As String _
                                            , ByVal paIDAccessRight3 As String, ByVal paIDAccessRight4 As String _
                                            , ByVal paIDAccessRight5 As String _
                                            , ByVal paEnrollmentDate As String, ByVal paExpirationDate As String) As Boolean
        Dim strsql As String
        Dim goodDataWrite As Boolean

        goodDataWrite = True

        Try
            'If the Data exist in Database, then it will Updating the Data
            strsql = "UPDATE Data_Person"
            strsql = strsql & " SET"
            ' Each name is both resolved to its ID here and stored as text on the next line, so
            ' the ID and name columns are written together.
            strsql = strsql & " CompanyID = N'" & getID("", paCompanyName, "Company") & "',"
            strsql = strsql & " CompanyName = N'" & SqlText(paCompanyName) & "',"
            strsql = strsql & " DepartmentID = N'" & getID("", paDepartmentName, "Department") & "',"
            strsql = strsql & " DepartmentName = N'" & SqlText(paDepartmentName) & "',"
            strsql = strsql & " TitleID = N'" & getID("", paTitleName, "Title") & "',"
            strsql = strsql & " TitleName = N'" & SqlText(paTitleName) & "',"
            ' The timestamp is 24-hour, zero-padded text in year-month-day order, so it sorts
            ' correctly as a string.
            strsql = strsql & " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strsql = strsql & " LastUpdateLoginID = N'" & gLoginID & "',"
            strsql = strsql & " LastUpdateIP = N'192.0.0.1'"
            strsql = strsql & " WHERE PersonID ="
            strsql = strsql & "N'" & SqlText(paPersonID) & "'"
            ' The person update runs first; if it throws, control jumps to the Catch and the
            ' cardholder update below never runs.
            cmdExcuteNonQuery(strsql)

            strsql = "UPDATE Data_Person_Cardholder"
            strsql = strsql & " SET"
            ' Each of the five access-right slots is resolved on its own, so an empty or unknown
            ' name gets whatever getID returns for it in that slot.
            strsql = strsql & " IDAccessRightID1 = N'" & getID("", paIDAccessRight1, "AccessRight") & "',"
            strsql = strsql & " IDAccessRightID2 = N'" & getID("", paIDAccessRight2, "AccessRight") & "',"
            strsql = strsql & " IDAccessRightID3 = N'" & getID("", paIDAccessRight3, "AccessRight") & "',"
            strsql = strsql & " IDAccessRightID4 = N'" & getID("", paIDAccessRight4, "AccessRight") & "',"
            strsql = strsql & " IDAccessRightID5 = N'" & getID("", paIDAccessRight5, "AccessRight") & "',"
            ' The enrollment and expiration dates are stored as given, only quote-escaped; no date
            ' format conversion happens here.
            strsql = strsql & " IDValidDateStart = N'" & SqlText(paEnrollmentDate) & "',"
            strsql = strsql & " IDValidDateEnd = N'" & SqlText(paExpirationDate) & "',"
            strsql = strsql & " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strsql = strsql & " LastUpdateLoginID = N'" & gLoginID & "',"
            strsql = strsql & " LastUpdateIP = N'192.0.0.1'"
            strsql = strsql & " WHERE PersonID ="
            strsql = strsql & "N'" & SqlText(paPersonID) & "'"
            ' IDIndex narrows the update to one card of the person, so other cardholder rows with
            ' the same PersonID are untouched.
            strsql = strsql & " AND IDIndex ="
            strsql = strsql & "N'" & SqlText(paIDIndex) & "'"
            cmdExcuteNonQuery(strsql)
        Catch
            goodDataWrite = False
        End Try

        Return goodDataWrite
    End Function

    ''' <summary>
    ''' Sends each grid row whose modification markers show a change to the devices, one person at a
    ''' time, through RegisterCardHolderDataToDevice. It then opens the communication status window
    ''' with this machine's first IPv4 address.
    ''' </summary>
    Private Sub UploadModifiedCardholderData()
        Dim commStatusForm As CommunicationStatus
        Dim strHostName As String
        Dim idxhost As System.Net.IPHostEntry
        Dim currentIPAddress As String = ""
        Dim IPAddress As String

        Dim intLoop As Integer
        Dim strDeviceID As String
        Dim strDeviceIP As String

        Dim strIDRF As String

        Dim txtIDAccessRight1 As String
        Dim txtIDAccessRight2 As String
        Dim txtIDAccessRight3 As String
        Dim txtIDAccessRight4 As String
        Dim txtIDAccessRight5 As String
        Dim txtIDEnrollmentDateStart As String
        Dim txtIDEnrollmentDateEnd As String
        Dim strPersonId As String

        Dim waitDlg As DevExpress.Utils.WaitDialogForm
        Dim waitFormSize As Size = New Size(1200, 80)
        ' The wait dialog is created before the loop and disposed in Finally, so it closes even if
        ' a row throws.
        waitDlg = New DevExpress.Utils.WaitDialogForm(msg0903, msg0901, waitFormSize)

        '   EXPAND THE GRID VIEW
        Try
            For intLoop = 0 To gvCardModiCardHolderList.DataRowCount - 1
                gvCardModiCardHolderList.ExpandMasterRow(intLoop, 0)

                txtIDAccessRight1 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight1Modi"))
                txtIDAccessRight2 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight2Modi"))
                txtIDAccessRight3 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight3Modi"))
                txtIDAccessRight4 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight4Modi"))
                txtIDAccessRight5 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight5Modi"))
                txtIDEnrollmentDateStart = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "EnrDateModi"))
                txtIDEnrollmentDateEnd = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "ExpDateModi"))

                ' A row is sent when any of the seven Modi columns holds exactly "v" after
                ' trimming; any other value, including empty, means that field is unchanged.
                If txtIDAccessRight1 = "v" Or txtIDAccessRight2 = "v" Or txtIDAccessRight3 = "v" Or txtIDAccessRight4 = "v" Or txtIDAccessRight5 = "v" Or txtIDEnrollmentDateStart = "v" Or txtIDEnrollmentDateEnd = "v" Then
                    strPersonId = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "PersonID"))

                    ' Only rows whose PersonID passes CheckPersonIDDuplicate are sent; the rest
                    ' are skipped without notice.
                    If CheckPersonIDDuplicate(strPersonId) Then
                        '   Update Data
                        RegisterCardHolderDataToDevice(strPersonId)
                    End If

                End If

                ' Progress is the share of rows handled so far; with 10 rows, after intLoop = 4
                ' the caption shows 0.5 formatted as a percentage.
                waitDlg.Caption = msg0906 & " (" & FormatPercent(CDbl(intLoop + 1) / gvCardModiCardHolderList.DataRowCount) & ")"
            Next intLoop
        Finally
            If Not waitDlg Is Nothing Then waitDlg.Dispose()
        End Try

        ' IPAddress stays empty when the host has no IPv4 address, and the status form then gets
        ' an empty sender address.
        IPAddress = ""

        ' Find the IP address of own machine.
        strHostName = Dns.GetHostName()

        ' Find host by using the host name.
        idxhost = Dns.GetHostEntry(strHostName)

        ' Enumerate the IP address list.
        For intLoop = 0 To idxhost.AddressList.Length - 1
            ' Found IPV4 then exit loop.
            If idxhost.AddressList(intLoop).AddressFamily = AddressFamily.InterNetwork Then
                IPAddress = idxhost.AddressList(intLoop).ToString()
                Exit For
            End If
        Next intLoop

        ' The status form is shown modeless, so this method returns while it is still open.
        commStatusForm = New CommunicationStatus
        commStatusForm.gSenderIPAddress = IPAddress
        commStatusForm.gCommunicationType = "CARDHOLDER"
        commStatusForm.gCommunicationTypeName = lbCardholderTitle.Text
        commStatusForm.Show()

    End Sub

    ''' <summary>
    ''' A batched variant that collects the IDRF card numbers of changed rows seven at a time. For
    ''' each full batch it sends RSTART to every device in System_Device and queues one IDRB packet
    ''' holding all seven numbers. A final partial batch is queued only when m_AccessGroupFuncEnable
    ''' is True.
    ''' </summary>
    Private Sub UploadModifiedCardholderDataNew()
        Dim commStatusForm As CommunicationStatus
        Dim strsql As String
        Dim rsData As OleDbDataReader
        Dim cntDataUpload As Integer = 0

        Dim strSystemWorkID As String = ""
        Dim strDeviceID As String = ""
        Dim strDeviceIP As String = ""
        Dim strPacketData As String = ""
        Dim strPacketData2 As String = ""

        Dim strHostName As String
        Dim idxhost As System.Net.IPHostEntry
        Dim currentIPAddress As String = ""
        Dim IPAddress As String

        Dim strIDRF As String
        Dim strTemp(6) As String
        Dim intLoop As Integer

        cntDataUpload = 0

        '   Change mouse cursor
        Cursor.Current = Cursors.WaitCursor

        ' gLocalIP is the fallback; it is replaced by the first IPv4 address of this host when one
        ' exists.
        IPAddress = gLocalIP

        strHostName = Dns.GetHostName()
        idxhost = Dns.GetHostEntry(strHostName)
        For intLoop = 0 To idxhost.AddressList.Length - 1
            If idxhost.AddressList(intLoop).AddressFamily = AddressFamily.InterNetwork Then
                IPAddress = idxhost.AddressList(intLoop).ToString()
                Exit For
            End If
        Next intLoop

        ' strTemp has seven slots (indices 0 to 6), one per card number in a packet; unused slots
        ' keep the FFFFFFFFFF filler.
        For idx As Integer = 0 To 6
            strTemp(idx) = "FFFFFFFFFF"
        Next

        Dim waitDlg As DevExpress.Utils.WaitDialogForm
        Dim waitFormSize As Size = New Size(1200, 80)
        waitDlg = New DevExpress.Utils.WaitDialogForm(msg0903, msg0901, waitFormSize)
        Dim strDeviceIDRead As String
        Dim strDeviceIPRead As String

        Dim txtIDAccessRight1 As String
        Dim txtIDAccessRight2 As String
        Dim txtIDAccessRight3 As String
        Dim txtIDAccessRight4 As String
        Dim txtIDAccessRight5 As String
        Dim txtIDEnrollmentDateStart As String
        Dim txtIDEnrollmentDateEnd As String
        Dim strPersonId As String
        Try

            '   EXPAND THE GRID VIEW
            For intLoop = 0 To gvCardModiCardHolderList.DataRowCount - 1
                gvCardModiCardHolderList.ExpandMasterRow(intLoop, 0)

                txtIDAccessRight1 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight1Modi"))
                txtIDAccessRight2 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight2Modi"))
                txtIDAccessRight3 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight3Modi"))
                txtIDAccessRight4 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight4Modi"))
                txtIDAccessRight5 = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "AccessRight5Modi"))
                txtIDEnrollmentDateStart = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "EnrDateModi"))
                txtIDEnrollmentDateEnd = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "ExpDateModi"))

                If txtIDAccessRight1 = "v" Or txtIDAccessRight2 = "v" Or txtIDAccessRight3 = "v" Or txtIDAccessRight4 = "v" Or txtIDAccessRight5 = "v" Or txtIDEnrollmentDateStart = "v" Or txtIDEnrollmentDateEnd = "v" Then
                    strPersonId = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "PersonID"))

                    If CheckPersonIDDuplicate(strPersonId) Then
                        strIDRF = Trim(gvCardModiCardHolderList.GetRowCellValue(intLoop, "IDRF"))
                        ' cntDataUpload is both the count of numbers collected and the next free
                        ' slot; it stays at most 6 when used as an index, because the batch is
                        ' flushed and reset on reaching 7.
                        strTemp(cntDataUpload) = strIDRF
                        cntDataUpload = cntDataUpload + 1

                        ' Worked case: with ten changed rows, the seventh fills a batch, which is
                        ' sent and reset. That leaves three numbers for the partial send after the
                        ' loop.
                        If cntDataUpload = 7 Then

                            strsql = "SELECT * FROM System_Device"
                            strsql = strsql & " ORDER BY SystemWorkID, DeviceID"
                            ' The device table is read again for every batch, so each batch goes
                            ' to every device present at that moment, ordered by SystemWorkID and
                            ' then DeviceID.
                            rsData = cmdExcuteReader(strsql)

                            Do While rsData.Read
                                strSystemWorkID = rsData("SystemWorkID").ToString
                                strDeviceID = rsData("DeviceID").ToString
                                strDeviceIP = rsData("DeviceIP").ToString
                                ' RSTART goes to each device before its packet is queued, once per
                                ' device per batch.
                                Call CommunicationModuleControl(IPAddress, strDeviceIP, "RSTART", strSystemWorkID, strDeviceID)
                                ' A full batch joins all seven slots with the separator, giving
                                ' seven fields.
                                strPacketData = strTemp(0) & "■" & strTemp(1) & "■" & strTemp(2) & "■" & strTemp(3) & "■" & strTemp(4) & "■" & strTemp(5) & "■" & strTemp(6)
                                Call InsertUploadDataToDevice(strSystemWorkID, strDeviceID, IPAddress, strDeviceIP, "IDRB", strPacketData, "", "", "", "", "", "SW")
                            Loop

                            rsData.Close()

                            ' Resets the filler and counter so the next batch starts at slot 0;
                            ' without this, earlier numbers would be sent again.
                            strTemp = {"FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF", "FFFFFFFFFF"}
                            cntDataUpload = 0
                        End If

                    End If
                End If

                waitDlg.Caption = msg0906 & " (" & FormatPercent(CDbl(intLoop + 1) / gvCardModiCardHolderList.DataRowCount) & ")"
            Next intLoop

            ' Leftover numbers (1 to 6 of them) are queued only when this flag is True; otherwise
            ' this method does not queue them.
            If m_AccessGroupFuncEnable = True Then
                If cntDataUpload > 0 Then

                    strsql = "SELECT * FROM System_Device"
                    strsql = strsql & " ORDER BY SystemWorkID, DeviceID"
                    rsData = cmdExcuteReader(strsql)

                    Do While rsData.Read
                        strSystemWorkID = rsData("SystemWorkID").ToString
                        strDeviceID = rsData("DeviceID").ToString
                        strDeviceIP = rsData("DeviceIP").ToString
                        Call CommunicationModuleControl(IPAddress, strDeviceIP, "RSTART", strSystemWorkID, strDeviceID)

                        ' A partial batch joins only the filled slots, so three leftover numbers
                        ' give three fields with no filler, and a single leftover gives a packet
                        ' holding just that number.
                        strPacketData = strTemp(0)
                        If cntDataUpload >= 2 Then
                            For i As Integer = 1 To cntDataUpload - 1
                                strPacketData = strPacketData & "■" & strTemp(i)
                            Next
                        End If
                        Call InsertUploadDataToDevice(strSystemWorkID, strDeviceID, IPAddress, strDeviceIP, "IDRB", strPacketData, "", "", "", "", "", "SW")
                    Loop

                    rsData.Close()
                End If
            End If

        Finally
            If Not waitDlg Is Nothing Then waitDlg.Dispose()
        End Try

        commStatusForm = New CommunicationStatus
        commStatusForm.gSenderIPAddress = IPAddress
        commStatusForm.gCommunicationType = "CARDHOLDER"
        commStatusForm.gCommunicationTypeName = lbCardholderTitle.Text
        commStatusForm.Show()

    End Sub

#End Region

#Region "BatchUpdateDelete"

    ''' <summary>
    ''' Deletes every person that matches the batch search filters from each person table listed
    ''' below. It also removes pending cardholder packets whose PacketData1 is the PersonID, then
    ''' reruns the batch search.
    ''' </summary>
    Private Sub BatchDeleteCardHolderData()
        Dim strsql As String
        Dim rsData As OleDbDataReader
        Dim strPersonID As String
        Dim strIDRF As String
        Dim strTotalRecord As Integer
        Dim strCounter As Integer
        Dim strEndDate As String
        Dim strStartDate As String
        Dim strCondition As String
        Dim useAccessRight As Boolean
        Dim searchAccessRight As Boolean
        Dim intLoop As Integer
        Dim countCheckedItem As Integer
        Dim strLoop As Integer
        Dim arCheckedIndices(0) As Integer               ' Declare a one-dimensional array
        Dim KeywordPart As String
        Dim strAccessRightID As String

        Cursor.Current = Cursors.WaitCursor

        Dim waitDlg As DevExpress.Utils.WaitDialogForm
        Dim waitFormSize As Size = New Size(1200, 80)
        waitDlg = New DevExpress.Utils.WaitDialogForm(msg0904, msg0901, waitFormSize)
        Try

            ' Item 0 of the checklist acts as a switch: when it is checked, the list adds no name
            ' filter. When only other items are checked, their indices are collected for an OR
            ' filter on PersonLastName. With nothing checked, both flags stay False and the list
            ' adds no condition.
            If clbBatchCardHolderList.CheckedItemsCount <> 0 Then
                useAccessRight = IIf(clbBatchCardHolderList.Items(0).CheckState = CheckState.Checked, True, False)
                ' Inside this branch CheckedItemsCount is already non-zero, so searchAccessRight
                ' is always True here.
                searchAccessRight = IIf(clbBatchCardHolderList.CheckedItemsCount <> 0, True, False)

                If useAccessRight = False And searchAccessRight = True Then

                    ' The array is sized to the checked count. Since item 0 is unchecked in this
                    ' branch, every checked item lies in 1..ItemCount-1 and exactly fills it; for
                    ' example, items 2 and 5 checked give {2, 5}.
                    ReDim arCheckedIndices(clbBatchCardHolderList.CheckedItemsCount - 1)
                    strCounter = 0
                    For intLoop = 1 To clbBatchCardHolderList.ItemCount - 1
                        If clbBatchCardHolderList.Items(intLoop).CheckState = CheckState.Checked Then
                            arCheckedIndices(strCounter) = intLoop
                            strCounter = strCounter + 1
                        End If
                    Next
                End If
            End If

            KeywordPart = "                  SELECT"
            KeywordPart += "     Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF"
            KeywordPart += " FROM "
            KeywordPart += "     Data_Person LEFT OUTER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
            ' WHERE 1=1 lets each optional filter be appended with AND without tracking which one
            ' comes first.
            strCondition = " WHERE 1=1"
            If teBatchCHRID.Text.Trim <> "" Then
                strCondition = strCondition & " AND Data_Person.PersonID = N'" & SqlText(teBatchCHRID.Text.Trim) & "'"
            End If

            If teBatchCHRName.Text.Trim <> "" Then
                strCondition = strCondition & " AND Data_Person.PersonLastName = N'" & SqlText(teBatchCHRName.Text.Trim) & "'"
            End If

            If teBatchCHRCardNo.Text.Trim <> "" Then
                strCondition = strCondition & " AND Data_Person_Cardholder.IDRF = N'" & SqlText(teBatchCHRCardNo.Text.Trim) & "'"
            End If

            ' Requiring a non-empty IDRF means only persons with a cardholder row that carries a
            ' card number are returned, even though the join is outer.
            strCondition = strCondition & " AND Data_Person_Cardholder.IDRF Is Not NULL AND Data_Person_Cardholder.IDRF <> ''"

            If cbeBatchCHRCompany.Text <> "" Then
                strCondition = strCondition & " AND Data_Person.CompanyName = N'" & SqlText(cbeBatchCHRCompany.Text.Trim) & "'"
            End If

            If cbeBatchCHRDepartment.Text <> "" Then
                strCondition = strCondition & " AND Data_Person.DepartmentName = N'" & SqlText(cbeBatchCHRDepartment.Text.Trim) & "'"
            End If

            'Multiple access right filtering
            If useAccessRight = False And searchAccessRight = True Then
                strCounter = 0
                strCondition = strCondition & " AND ("

                For strLoop = 0 To arCheckedIndices.GetLength(0) - 1
                    If strLoop > 0 Then strCondition = strCondition & " OR "

                    ' For example, checked indices {2, 5} produce AND (PersonLastName = N'text of
                    ' item 2' OR PersonLastName = N'text of item 5').
                    strCondition = strCondition & "Data_Person.PersonLastName = N'" & SqlText(clbBatchCardHolderList.Items(arCheckedIndices(strLoop)).ToString) & "'"

                Next
                strCondition = strCondition & ")"
            End If

            If ceBatchCHRRegistrationDate.Checked = True Then
                ' Dates are formatted yyyyMMdd so the string comparison against
                ' PersonRegistrationDate orders them as dates; both ends of the range are
                ' inclusive.
                strStartDate = Format(dtBatchCHRRegistrationStartDate.DateTime, "yyyyMMdd")
                strEndDate = Format(dtBatchCHRRegistrationEndDate.DateTime, "yyyyMMdd")
                strCondition = strCondition & " AND Data_Person.PersonRegistrationDate >= N'" & strStartDate & "' AND Data_Person.PersonRegistrationDate <= N'" & strEndDate & "'"
            End If

            'Batch Access Right searching criteria
            If cbeBatchCHRAccessRight.Text <> "" Then
                strAccessRightID = ""
                strAccessRightID = getID("", cbeBatchCHRAccessRight.Text.Trim, "AccessRight")

                ' The chosen access right is matched against slots 1 to 3 only; slots 4 and 5 are
                ' not searched.
                strCondition = strCondition & " AND (Data_Person_Cardholder.IDAccessRightID1 = N'" & strAccessRightID & "' OR Data_Person_Cardholder.IDAccessRightID2 = N'" & strAccessRightID & "' OR Data_Person_Cardholder.IDAccessRightID3 = N'" & strAccessRightID & "')"
            End If

            strsql = KeywordPart & strCondition & " ORDER BY Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.PersonLastName"

            rsData = cmdExcuteReader(strsql)

            ' strTotalRecord counts processed rows from 1. The denominator is the current row
            ' count of gvCardCardHolderList, not the number of rows this query returns, so the
            ' percentage follows that grid.
            strTotalRecord = 1
            strCounter = gvCardCardHolderList.RowCount
            Do While rsData.Read
                ' A person with several cardholder rows appears once per row; after the first
                ' pass, the deletes by PersonID find nothing, so the repeats remove no further
                ' rows.
                strPersonID = rsData("PersonID").ToString

                'Data_Person
                strsql = "DELETE FROM Data_Person"
                strsql = strsql & " WHERE PersonID = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                'Data_Person_CardHolder
                strsql = "DELETE FROM Data_Person_CardHolder"
                strsql = strsql & " WHERE PersonID = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                'Data_Person_Fingerprint_TSG
                strsql = "DELETE FROM Data_Person_Fingerprint_TSG"
                strsql = strsql & " WHERE PersonID = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                'Data_Person_Fingerprint_BS
                strsql = "DELETE FROM Data_Person_Fingerprint_BS"
                strsql = strsql & " WHERE PersonID = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                'Data_Person_Fingerprint_UC
                strsql = "DELETE FROM Data_Person_Fingerprint_UC"
                strsql = strsql & " WHERE PersonID = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                'Data_Person_Iris
                strsql = "DELETE FROM Data_Person_Iris"
                strsql = strsql & " WHERE PersonID = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                'Data_Person_Cardholder_Attendance
                strsql = "DELETE FROM Data_Person_Cardholder_Attendance"
                strsql = strsql & " WHERE PersonID = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                ' remove the related packet on Unit
                strsql = ""
                ' Pending packets are matched on PacketData1 equal to the PersonID, so queued
                ' sends for the deleted person are dropped.
                strsql = strsql & "DELETE FROM Comm_Send_Packet_Cardholder"
                strsql = strsql & " WHERE PacketData1 = N'" & SqlText(strPersonID) & "'"
                cmdExcuteNonQuery(strsql)

                waitDlg.Caption = msg0905 & " (" & FormatPercent(strTotalRecord / strCounter) & ") - (" & strTotalRecord & "/" & strCounter & ")"

                strTotalRecord = strTotalRecord + 1
            Loop
            rsData.Close()

            ' Rerunning the search refreshes the batch grid so that deleted persons no longer
            ' show.
            Call btBatchSearch_Click(Nothing, Nothing)
        Finally
            If Not waitDlg Is Nothing Then waitDlg.Dispose()
        End Try
        Cursor.Current = Cursors.Default

    End Sub

#End Region

#Region "Batch Import Photo"
    ''' <summary>
    ''' Fills the photo folder box only when the user confirms; cancelling keeps the previous path.
    ''' New folders cannot be created from the dialog.
    ''' </summary>
    Private Sub btBatchImportCHRBrowseFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchImportCHRBrowseFolder.Click
        Dim FolderBrowser As New FolderBrowserDialog
        Dim dlgresult As DialogResult

        FolderBrowser.Description = "Select the Folder"
        FolderBrowser.ShowNewFolderButton = False
        dlgresult = FolderBrowser.ShowDialog()

        If dlgresult = DialogResult.OK Then
            teBatchImportCHRPhotoFolder.Text = FolderBrowser.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' For each person, ordered by PersonID, looks in the chosen folder for PersonID.jpg, .png and
    ''' .bmp, and passes each file found to SaveImageFileToDB with its extension; when all three
    ''' exist, all three are passed. m_ImageImportCount is reset here and reported in the closing
    ''' message, but this method does not change it.
    ''' </summary>
    Private Sub btBatchImportCHRPhotoRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchImportCHRPhotoRegister.Click
        Dim strsql As String = ""
        Dim rsCardHolderData As OleDbDataReader
        Dim cntCardHolder As Integer
        Dim intLoop As Integer
        Dim strFilename As String = ""
        Dim strPhotoFolder As String = ""
        Dim strPersonID As String = ""

        strPhotoFolder = teBatchImportCHRPhotoFolder.Text
        m_ImageImportCount = 0

        Dim waitDlg As DevExpress.Utils.WaitDialogForm
        Dim waitFormSize As Size = New Size(1200, 80)
        waitDlg = New DevExpress.Utils.WaitDialogForm(msg0904, msg0901, waitFormSize)
        Try
            strsql = "SELECT COUNT(*) AS TOTALCOUNT FROM Data_Person"
            rsCardHolderData = cmdExcuteReader(strsql)
            Do While rsCardHolderData.Read
                ' The total person count is used only as the progress denominator.
                cntCardHolder = rsCardHolderData("TOTALCOUNT")
            Loop
            rsCardHolderData.Close()

            strsql = "SELECT PersonID, PersonLastName FROM Data_Person"
            strsql = strsql & " ORDER BY PersonID"
            rsCardHolderData = cmdExcuteReader(strsql)
            Do While rsCardHolderData.Read
                ' intLoop starts at 0 and is increased before use, so the first person counts as
                ' 1.
                intLoop = intLoop + 1
                strPersonID = rsCardHolderData("PersonID").ToString
                ' The file name is the PersonID exactly as stored, joined to the folder (Path.Combine:
                ' the image is opened by its path outside .NET's file calls too).
                ' IDs with characters a file name cannot hold have no matching file.
                strFilename = strPersonID & ".jpg"

                If File.Exists(Path.Combine(strPhotoFolder, strFilename)) Then
                    Call SaveImageFileToDB(strPersonID, Path.Combine(strPhotoFolder, strFilename), "jpg")
                End If

                strFilename = strPersonID & ".png"

                If File.Exists(Path.Combine(strPhotoFolder, strFilename)) Then
                    Call SaveImageFileToDB(strPersonID, Path.Combine(strPhotoFolder, strFilename), "png")
                End If

                strFilename = strPersonID & ".bmp"
                If File.Exists(Path.Combine(strPhotoFolder, strFilename)) Then
                    Call SaveImageFileToDB(strPersonID, Path.Combine(strPhotoFolder, strFilename), "bmp")
                End If

                ' For example, the third of eight persons gives 3 / 8 * 100 = 37.5, which CInt
                ' rounds to even, showing 38%.
                waitDlg.Caption = msg0904 & " (" & CInt((intLoop / cntCardHolder) * 100) & "%)"
            Loop
            rsCardHolderData.Close()
        Finally
            If Not waitDlg Is Nothing Then waitDlg.Dispose()
        End Try
        ' The message appears after the wait dialog has been disposed.
        MsgBox(m_ImageImportCount & " " & msg0035, MsgBoxStyle.Information, "VantagePoint")
    End Sub
#End Region

End Class
