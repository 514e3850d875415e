' Drives BioStation fingerprint readers through BioStationSDK and keeps one row per person in
' Data_Person_Fingerprint_BS. The constructor starts the SDK and opens the UDP socket, and Load
' fills the reader lists from enabled reader rows. Single-reader buttons connect to the reader
' chosen by name, run one operation and disconnect. The register and unregister buttons pass the
' work to ZenneVio and open a status window. Batch upload first makes sure every cardholder with
' IDRFUSE = '1' has a fingerprint row, then calls SetAllEnrollData. LoadFingerprintData and
' ShowFingerprintData carry a stored row into member fields and then into the text boxes.
Imports System.Runtime.InteropServices
Imports System.Globalization
Imports CyteTecon

Partial Public Class FingerprintManagementBioStation
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts at -1 and is passed to BS_OpenInternalUDP in the constructor. If BS_InitSDK fails,
    ''' the constructor returns before that call, so the value stays -1.
    ''' </summary>
    Private m_BSHandle As Integer = -1
    Private m_BSNumOfDevice As Integer = 0

    Private m_BSNumOfConnectedDevice As Integer = 0

    Private m_NumOfUser As Integer = 0
    Private m_NumOfTemplate As Integer = 0
    ''' <summary>
    ''' Unmanaged buffer the size of one FSUserTemplateHdr. Field initializers run before the
    ''' constructor body, so it exists even when SDK start-up fails.
    ''' </summary>
    Private m_userTemplateData As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.FSUserTemplateHdr)))

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_BSDeviceID = New UInteger(MAX_DEVICE - 1) {}
        ' VB array bounds give the highest index, so each New Integer(MAX_DEVICE - 1) or New
        ' UInteger(MAX_DEVICE - 1) array holds exactly MAX_DEVICE entries, indexed 0 to MAX_DEVICE
        ' - 1.
        m_BSDeviceType = New Integer(MAX_DEVICE - 1) {}
        m_BSDeviceAddr = New UInteger(MAX_DEVICE - 1) {}

        m_BSConnectedDeviceHandle = New Integer(MAX_DEVICE - 1) {}
        m_BSConnectedDeviceID = New UInteger(MAX_DEVICE - 1) {}
        m_BSConnectedDeviceType = New Integer(MAX_DEVICE - 1) {}
        m_BSConnectedDeviceAddr = New UInteger(MAX_DEVICE - 1) {}

        ' 1536 bytes (indexes 0 to 1535). SaveFingerprintData writes each byte as three digits, so
        ' a stored template is 4608 characters.
        m_TemplateData = New Byte(1535) {}

        ' 11420 bytes, indexes 0 to 11419.
        m_FaceTemplate = New Byte(11419) {}
        ' 50000 bytes, indexes 0 to 49999.
        m_FaceTemplate_FST = New Byte(49999) {}
        ' The SDK must start before the UDP socket can be opened. On any nonzero result a message
        ' is shown and the form is still created, but it has no open socket.
        Dim result As Integer = BioStationSDK.BS_InitSDK()
        If result <> 0 Then
            'Cannot initialize the SDK
            MessageBox.Show("Cannot initialize the SDK", "Error")
            Return
        End If

        ' Runs only after BS_InitSDK returned 0. A nonzero result is reported and ends
        ' construction early.
        result = BioStationSDK.BS_OpenInternalUDP(m_BSHandle)
        If result <> 0 Then
            'Cannot open internal UDP socket
            MessageBox.Show("Cannot open internal UDP socket", "Error")
            Return
        End If

    End Sub

#Region "Form Load"
    ''' <summary>
    ''' Sets the caption, loads language text for the current language, then fills both reader lists
    ''' so each list has a first entry selected.
    ''' </summary>
    Private Sub FingerprintManagementBioStation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Fingerprint Management (BioStation) :: VantagePoint"

        LoadLanguageXml(CyteTecon.Common.gLanguage)
        LoadFingerprintDevice()
    End Sub
#End Region

#Region "Load Language Setting"

#End Region

#Region "Button"
    Private Sub lkExit_Click(sender As System.Object, e As System.EventArgs) Handles lkExit.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the connection settings for the reader named in the list. An empty IP address makes
    ''' the click do nothing. The reader is disconnected before the result message appears.
    ''' </summary>
    Private Sub btEnrollByBS_Click(sender As System.Object, e As System.EventArgs) Handles btEnrollByBS.Click
        Dim DeviceConnInfo As DeviceConnectionInfo
        DeviceConnInfo = LoadDeviceConnectionInfo(cbeFingerprintDevice.Text)

        If DeviceConnInfo.sIPAddress <> "" Then
            'Connect the fingerprint reader
            If ConnectDevice(DeviceConnInfo.sIPAddress, DeviceConnInfo.sPort, DeviceConnInfo.sDeviceID, DeviceConnInfo.sDeviceType) = True Then

                Dim blnEnrollment As Boolean

                blnEnrollment = EnrollFingerprintData(tbEmployeeID.Text, tbCardNo.Text, tbEnrollNumber.Text, tbEnrollPassword.Text)

                'Disconnect the fingerprint reader
                DisconnectDevice()

                If blnEnrollment = True Then
                    MsgBox(msg1704, vbInformation + vbOKOnly, "VantagePoint")
                Else
                    MsgBox(msg1705, vbExclamation + vbOKOnly, "VantagePoint")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CUInt on the enroll number runs inside the Try, so non-numeric text throws after the
    ''' connection is made. The Finally still disconnects the reader, and the exception then
    ''' propagates because there is no Catch.
    ''' </summary>
    Private Sub btGetEnrollData_Click(sender As System.Object, e As System.EventArgs) Handles btGetEnrollData.Click
        Dim DeviceConnInfo As DeviceConnectionInfo
        DeviceConnInfo = LoadDeviceConnectionInfo(cbeFingerprintDevice.Text)

        If DeviceConnInfo.sIPAddress <> "" Then
            'Connect the fingerprint reader
            If ConnectDevice(DeviceConnInfo.sIPAddress, DeviceConnInfo.sPort, DeviceConnInfo.sDeviceID, DeviceConnInfo.sDeviceType) = True Then

                Dim blnEnrollment As Boolean

                Try
                    ' A True result shows the same success message as enrollment. False shows a
                    ' separate failure message.
                    blnEnrollment = ReadUserInfo(tbEmployeeID.Text, tbCardNo.Text, CUInt(tbEnrollNumber.Text), tbEnrollPassword.Text)
                Finally
                    'Disconnect the fingerprint reader
                    DisconnectDevice()
                End Try

                If blnEnrollment = True Then
                    MsgBox(msg1704, vbInformation + vbOKOnly, "VantagePoint")
                Else
                    MsgBox(msg1621, vbExclamation + vbOKOnly, "VantagePoint")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends this person's card, name and password with the "Reg" action, then opens a status
    ''' window tagged "CARDHOLDER" with this machine's IP address and the section title.
    ''' </summary>
    Private Sub btSetEnrollData_Click(sender As System.Object, e As System.EventArgs) Handles btSetEnrollData.Click
        ZenneVio.RegisterCardHolderDataToFingerprintBS(tbEmployeeID.Text, tbCardNo.Text, tbName.Text, tbEnrollPassword.Text, "Reg")

        Dim tfrmCommunicationStatus As New CommunicationStatus
        tfrmCommunicationStatus.gSenderIPAddress = CommonFunctions.getLocalIPAddress()
        tfrmCommunicationStatus.gCommunicationType = "CARDHOLDER"
        tfrmCommunicationStatus.gCommunicationTypeName = lbFGREnrollmentTitle.Text
        tfrmCommunicationStatus.Show()
    End Sub

    Private Sub btDeleteEnrollData_Click(sender As System.Object, e As System.EventArgs) Handles btDeleteEnrollData.Click
        ' Unregistering passes only the employee ID. Card, name and password go as empty strings
        ' with the "Unreg" action.
        ZenneVio.RegisterCardHolderDataToFingerprintBS(tbEmployeeID.Text, "", "", "", "Unreg")

        Dim tfrmCommunicationStatus As New CommunicationStatus
        tfrmCommunicationStatus.gSenderIPAddress = CommonFunctions.getLocalIPAddress()
        tfrmCommunicationStatus.gCommunicationType = "CARDHOLDER"
        tfrmCommunicationStatus.gCommunicationTypeName = lbFGREnrollmentTitle.Text
        tfrmCommunicationStatus.Show()
    End Sub
#End Region

#Region "Sub procedure for updating ID and Password to the device Batch"
    ''' <summary>
    ''' After confirmation, every qualifying cardholder gets a fingerprint row before
    ''' SetAllEnrollData runs for the batch list's current text, which may be the All entry. A False
    ''' result shows no message.
    ''' </summary>
    Private Sub btSetAllEnrollData_Click(sender As System.Object, e As System.EventArgs) Handles btSetAllEnrollData.Click
        Dim dlgrsltConfirmation As MsgBoxResult

        dlgrsltConfirmation = MsgBox(msg8012, vbQuestion + vbYesNo, "VantagePoint")
        If dlgrsltConfirmation = vbYes Then

            'Check and Make the Cardholder data for Fingerprint device
            CheckAndMakeCardholderDataForFingerprintDevice()

            Dim blnSetAllEnroll As Boolean

            blnSetAllEnroll = SetAllEnrollData(cbeFingerprintDeviceBatch.Text)

            If blnSetAllEnroll = True Then
                MsgBox(msg1702, vbInformation + vbOKOnly, "VantagePoint")
            End If
        End If
    End Sub

    Private Sub btDeleteAllEnrollData_Click(sender As System.Object, e As System.EventArgs) Handles btDeleteAllEnrollData.Click
        Dim dlgrsltConfirmation As MsgBoxResult

        dlgrsltConfirmation = MsgBox(msg8011, vbQuestion + vbYesNo, "VantagePoint")
        If dlgrsltConfirmation = vbYes Then

            Dim blnDeleteAll As Boolean

            ' Runs only after a Yes answer. A success message appears only when it returns True,
            ' and a failure stays silent.
            blnDeleteAll = DeleteAllEnrollData()

            If blnDeleteAll = True Then
                MsgBox(msg1703, vbInformation + vbOKOnly, "VantagePoint")
            End If
        End If
    End Sub
#End Region


#Region "Other Function Sub"
    ''' <summary>
    ''' Has an event-handler signature but no Handles clause. It rewrites a user's header on the
    ''' reader while keeping the stored template: it reads the user by enroll number, overwrites
    ''' header fields, and enrolls the header again. It uses m_Handle and m_DeviceType, not the
    ''' BioStation fields above.
    ''' </summary>
    Private Sub UpdateUserInfo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim customID As Integer
        Dim cardID As String
        Dim enrNo As UInteger = 0
        Try
            ' UInteger.Parse rejects blank, negative or non-numeric text and values above
            ' 4294967295. It returns before the cursor changes.
            enrNo = UInteger.Parse(tbEnrollNumber.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid ID", "Error")
            Return

        End Try

        ' The card number must be exactly 8 characters, split as registering splits it: the first 3
        ' become customID, the last 5 are read as decimal and written as hex text for cardID, which
        ' is parsed back as hex below. So "12345678" gives customID 123 and cardID "B26E" (45678).
        If Me.tbCardNo.Text.Length = 8 Then

            ' CType to Integer throws on non-digit text here. Only the length of 8 is checked
            ' first.
            customID = CType(Mid(Me.tbCardNo.Text, 1, 3), Integer)
            cardID = Hex(CType(Mid(Me.tbCardNo.Text, 4, 5), Integer))
        Else
            MessageBox.Show("Invalid Card Type", "Error")
            Return
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim result As Integer = -1

        ' Only device type 0 does any work. Every other listed type, and any unlisted value, just
        ' restores the cursor.
        Select Case m_DeviceType
            Case 1
                Exit Select
            Case 2
                Exit Select
            Case 0
                Dim userHdr As BioStationSDK.BSUserHdrEx
                ' This unmanaged block is freed on both paths: before the early return when the
                ' read fails, and after the enroll call.
                Dim ptr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BSUserHdrEx)))
                ' Fills m_TemplateData with the user's existing template. The same buffer is
                ' passed back to BS_EnrollUserEx, so re-enrolling keeps the fingerprints.
                result = BioStationSDK.BS_GetUserEx(m_Handle, enrNo, ptr, m_TemplateData)
                If result <> 0 Then
                    Cursor.Current = Cursors.Default
                    Marshal.FreeHGlobal(ptr)
                    'Cannot get the user
                    MessageBox.Show("Cannot get the user", "Error")
                    Return
                End If
                ' Copies the header into a managed structure so its fields can be edited. The
                ' structure is then written back into the same unmanaged block.
                userHdr = DirectCast(Marshal.PtrToStructure(ptr, GetType(BioStationSDK.BSUserHdrEx)), BioStationSDK.BSUserHdrEx)
                ' Fixed values replace whatever the reader held for admin level, security level,
                ' card bypass, start and expiry times, and auth mode.
                userHdr.adminLevel = 241
                userHdr.securityLevel = 260
                userHdr.bypassCard = 0
                userHdr.startDateTime = 978367245
                userHdr.expireDateTime = 2556117645
                userHdr.authMode = 0
                Try
                    ' cardID is hex text of at most five digits, so this parse does not fail.
                    userHdr.cardID = UInteger.Parse(cardID, System.Globalization.NumberStyles.HexNumber)
                Catch
                    userHdr.cardID = 0
                End Try
                Try
                    ' CByte overflows above 255 and the catch stores 0. For example, "30012345"
                    ' gives 300, which overflows, so customID becomes 0.
                    userHdr.customID = CByte(Integer.Parse(customID))
                Catch
                    userHdr.customID = 0
                End Try
                Try
                    ' "FFFFFFFF" always parses, giving UInteger.MaxValue with all 32 group bits
                    ' set. The Catch stores the same value.
                    userHdr.accessGroupMask = UInteger.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                Catch
                    userHdr.accessGroupMask = UInteger.MaxValue
                End Try

                ' fDeleteOld True lets the marshaller free any memory the old structure in ptr
                ' referred to before it is overwritten.
                Marshal.StructureToPtr(userHdr, ptr, True)

                ' A nonzero result only shows a message. The block is still freed on the next step
                ' and the cursor is still restored.
                result = BioStationSDK.BS_EnrollUserEx(m_Handle, ptr, m_TemplateData)
                If result <> 0 Then
                    'Cannot enroll the user
                    MessageBox.Show("Cannot enroll the user", "Error")
                End If
                Marshal.FreeHGlobal(ptr)
            Case 4
                Exit Select
            Case 5
                Exit Select
            Case 6
                Exit Select
            Case 7
                Exit Select
            Case 8
                Exit Select
            Case 9
                Exit Select
            Case 10
                Exit Select
        End Select

        Cursor.Current = Cursors.Default

        Return
    End Sub

    ''' <summary>
    ''' Builds the binary text from the lowest bit upward, prepending each digit. For 5: bit 1 is
    ''' set, giving "1"; bit 2 is clear, giving "01"; bit 4 is set, giving "101"; 8 &gt; 5 stops the
    ''' loop. The Do runs at least once, so 0 gives "0". Values of 2^31 or more return "Too big".
    ''' myNum is Object, so the comparisons and And are late-bound.
    ''' </summary>
    Public Function Dec2Bin(ByVal myNum As Object) As String
        Dim strBin As String = ""
        Dim intPower As Integer

        If myNum >= 2147483648.0 Then
            strBin = "Too big"
        Else
            Do
                If (myNum And 2 ^ intPower) = 2 ^ intPower Then
                    strBin = "1" & strBin
                Else
                    strBin = "0" & strBin
                End If
                intPower += 1
            Loop While 2 ^ intPower <= myNum
        End If

        Dec2Bin = strBin
    End Function

    ''' <summary>
    ''' Reads the digits left to right, doubling the running value each time. "101" gives 1, then 2,
    ''' then 5. An empty string gives 0, and a non-digit character makes CInt throw.
    ''' </summary>
    Public Function Bin2Dec(ByVal Bin As String) As Long
        Dim lngDec As Long = 0

        For intPos As Integer = 1 To Len(Bin)
            lngDec = lngDec * 2 + CInt(Mid(Bin, intPos, 1))
        Next

        Bin2Dec = lngDec
    End Function

    ''' <summary>
    ''' Counts the qualifying cardholders first so the wait dialog can show "n/total". It then walks
    ''' the same rows in PersonID and IDIndex order. SaveDefaultCardHolderFingerData adds a row only
    ''' for a person who has none, so a person with several card rows gets one row, from their first
    ''' card row.
    ''' </summary>
    Private Sub CheckAndMakeCardholderDataForFingerprintDevice()
        Dim strSQL As String = ""
        Dim dtrData As OleDb.OleDbDataReader = Nothing
        Dim szPersonID As String
        Dim szIDRF As String
        Dim szPassword As String
        Dim intTotalUser As Long = 0

        Cursor.Current = Cursors.WaitCursor

        'Check, How many user did not make the template for Fingerprint Device
        strSQL = " SELECT       COUNT(dbo.Data_Person_Cardholder.IDRF) AS CHRCOUNT"
        strSQL = strSQL & " FROM Data_Person INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
        strSQL = strSQL & " WHERE Data_Person_Cardholder.IDRFUSE = N'1'"

        dtrData = DatabaseHelper.cmdExcuteReader(strSQL)
        ' COUNT returns a single row, so the loop reads one value. If there are no rows,
        ' intTotalUser stays 0.
        Do While dtrData.Read()
            intTotalUser = CLng(dtrData("CHRCOUNT").ToString)
        Loop
        dtrData.Close()
        dtrData = Nothing

        ' With no qualifying cardholders, the second query and the wait dialog are skipped.
        If intTotalUser > 0 Then

            Dim intCount As Long = 0

            strSQL = " SELECT    Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDPassword, Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person_Cardholder.IDRF, Data_Person_Cardholder.IDRFUSE"
            strSQL = strSQL & " FROM Data_Person INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
            strSQL = strSQL & " WHERE Data_Person_Cardholder.IDRFUSE = N'1'"
            strSQL = strSQL & " ORDER BY Data_Person.PersonID, Data_Person_Cardholder.IDIndex"

            dtrData = DatabaseHelper.cmdExcuteReader(strSQL)

            ' The caption shows each person's name, company, department and ID with position
            ' intCount + 1 of intTotalUser. The Using block closes the dialog after the last row.
            Using tdlgStatus As New DevExpress.Utils.WaitDialogForm(msg9201, msg0901 & " - " & itm9201 & "/" & itm9203, New Size(1200, 80))
                Do While dtrData.Read()
                    szPersonID = dtrData.Item("PersonID").ToString
                    szIDRF = dtrData.Item("IDRF").ToString
                    szPassword = dtrData.Item("IDPassword").ToString

                    Dim szPersonName As String = dtrData.Item("PersonLastName").ToString
                    Dim szCompanyName As String = dtrData.Item("CompanyName").ToString
                    Dim szDepartmentName As String = dtrData.Item("DepartmentName").ToString

                    tdlgStatus.Caption = msg0904 & " (" & szPersonName & "/" & szCompanyName & "/" & szDepartmentName & "/" & szPersonID & ") - (" & intCount + 1 & "/" & intTotalUser & ")"

                    SaveDefaultCardHolderFingerData(szPersonID, szIDRF, szPassword)
                    intCount += 1

                Loop
            End Using

            dtrData.Close()
            dtrData = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns True when a different PersonID already holds this EnrollNo, so a person's own number
    ''' does not count as taken. A Nothing result from the scalar query means no match. Single
    ''' quotes are doubled before the values go into the SQL text.
    ''' </summary>
    Private Function GetExistEnrollNo(ByVal paEmpID As String, ByVal paEnrollNumber As String) As Boolean
        Dim strsql As String
        Dim lnCode As Object = Nothing

        strsql = "SELECT * FROM Data_Person_Fingerprint_BS"
        strsql = strsql & " WHERE PersonID <> N'" & Replace(paEmpID, "'", "''") & "' AND EnrollNo = N'" & Replace(paEnrollNumber, "'", "''") & "'"

        lnCode = DatabaseHelper.cmdExcuteScalar(strsql)

        If Not lnCode Is Nothing Then
            GetExistEnrollNo = True
        Else
            GetExistEnrollNo = False
        End If


    End Function
#End Region

#Region "Load Property for Fingerprint Device"
    ''' <summary>
    ''' Lists only enabled readers whose model matches itm2011 or itm2012, ordered by device ID. The
    ''' batch list gets itmAll first, so its index 0 means All. The single-reader list has no All
    ''' entry.
    ''' </summary>
    Private Sub LoadFingerprintDevice()
        Dim strSQL As String = ""
        Dim dtrData As OleDb.OleDbDataReader = Nothing

        Cursor.Current = Cursors.WaitCursor

        cbeFingerprintDevice.Properties.Items.Clear()
        cbeFingerprintDeviceBatch.Properties.Items.Clear()

        strSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
        strSQL = strSQL & " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & Replace(itm2011, "'", "''") & "' OR FingerprintModel = N'" & Replace(itm2012, "'", "''") & "')"
        strSQL = strSQL & " ORDER BY FingerprintDeviceID ASC"

        dtrData = DatabaseHelper.cmdExcuteReader(strSQL)
        cbeFingerprintDeviceBatch.Properties.Items.Add(itmAll)
        Do While dtrData.Read()
            cbeFingerprintDevice.Properties.Items.Add(dtrData.Item("ReaderName").ToString)
            cbeFingerprintDeviceBatch.Properties.Items.Add(dtrData.Item("ReaderName").ToString)
        Loop
        dtrData.Close()
        ' With no readers, setting index 0 on the empty single-reader list throws. The empty Catch
        ' then skips the batch-list selection as well.
        Try
            cbeFingerprintDevice.SelectedIndex = 0
            cbeFingerprintDeviceBatch.SelectedIndex = 0    ' All
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Data Communication with Fingerprint Device"
    Public Sub SaveDefaultCardHolderFingerData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paPassword As String)
        Dim strSQL As String
        Dim strEnrollNo As String
        Dim strFingerprintTemplate As String = ""
        Dim strFingerMemo As String = ""
        Dim lnCode As Object = Nothing

        strSQL = "SELECT * FROM Data_Person_Fingerprint_BS"
        strSQL = strSQL & " WHERE PERSONID = N'" & Replace(paPersonID, "'", "''") & "'"

        lnCode = DatabaseHelper.cmdExcuteScalar(strSQL)

        If lnCode Is Nothing Then
            Dim strMax As String = "0"

            strSQL = "SELECT MAX(EnrollNo) FROM Data_Person_Fingerprint_BS"

            lnCode = DatabaseHelper.cmdExcuteScalar(strSQL)

            ' An empty table makes MAX return no value. Its text is empty, or ToString throws on
            ' Nothing, and either way strMax becomes "0", so the first enroll number is 1.
            Try
                strMax = lnCode.ToString

                If strMax = "" Then strMax = "0"
            Catch ex As Exception
                strMax = "0"
            End Try

            ' Takes the next number after the current maximum. "41" gives "42". CInt throws if the
            ' stored maximum is not numeric text.
            strEnrollNo = CStr(CInt(strMax) + 1)

            Dim strFingerprintUse1 As String = "0"
            Dim strFingerprintUse2 As String = "0"

            strFingerprintTemplate = ""
            strFingerMemo = ""

            ' Deleting before inserting keeps at most one row per PersonID.
            strSQL = "DELETE FROM Data_Person_Fingerprint_BS"
            strSQL = strSQL & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
            DatabaseHelper.cmdExcuteNonQuery(strSQL)

            strSQL = "INSERT INTO Data_Person_Fingerprint_BS"
            strSQL = strSQL & "(PersonID, IDRF, EnrollNo, Password, FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2, FingerprintTemplateCheckSum2, FingerprintTemplate,  FingerMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & Replace(paPersonID, "'", "''") & "',"
            strSQL = strSQL & "N'" & Replace(paIDRF, "'", "''") & "',"
            strSQL = strSQL & "N'" & strEnrollNo & "',"
            strSQL = strSQL & "N'" & Replace(paPassword, "'", "''") & "',"
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "0,"
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "0,"
            strSQL = strSQL & "N'',"
            strSQL = strSQL & "N'',"
            strSQL = strSQL & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & Replace(Common.gLoginID, "'", "''") & "',"
            strSQL = strSQL & "N'127.0.0.1')"

            DatabaseHelper.cmdExcuteNonQuery(strSQL)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the person's row with the current contents of m_TemplateData and both checksums.
    ''' Each byte becomes three decimal digits, so bytes 7, 45, 200 become "007045200". A use flag
    ''' is "1" only when its checksum is nonzero.
    ''' </summary>
    Private Sub SaveFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNo As String, ByVal paPassword As String)
        Dim strSQL As String
        Dim strFingerprintTemplate As String = ""
        Dim strFingerMemo As String = ""
        Dim intChecksum1, intChecksum2 As Integer
        Dim strFingerUse1, strFingerUse2 As String

        For intCount As Integer = 0 To m_TemplateData.Length - 1
            strFingerprintTemplate = strFingerprintTemplate & Microsoft.VisualBasic.Right("000" & m_TemplateData(intCount).ToString, 3)
        Next

        intChecksum1 = m_TemplateCheckSum1
        intChecksum2 = m_TemplateCheckSum2

        strFingerUse1 = IIf(m_TemplateCheckSum1 = 0, "0", "1")
        strFingerUse2 = IIf(m_TemplateCheckSum2 = 0, "0", "1")

        ' Delete followed by insert acts as an upsert, keeping one row per PersonID.
        strSQL = "DELETE FROM Data_Person_Fingerprint_BS"
        strSQL = strSQL & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        strSQL = "INSERT INTO Data_Person_Fingerprint_BS"
        strSQL = strSQL & "(PersonID, IDRF, EnrollNo, Password, FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2, FingerprintTemplateCheckSum2, FingerprintTemplate, FingerMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
        strSQL = strSQL & " VALUES("
        strSQL = strSQL & "N'" & Replace(paPersonID, "'", "''") & "',"
        strSQL = strSQL & "N'" & Replace(paIDRF, "'", "''") & "',"
        strSQL = strSQL & "N'" & Replace(paEnrollNo, "'", "''") & "',"
        strSQL = strSQL & "N'" & Replace(paPassword, "'", "''") & "',"
        strSQL = strSQL & "N'" & strFingerUse1 & "',"
        strSQL = strSQL & "N'" & intChecksum1 & "',"
        strSQL = strSQL & "N'" & strFingerUse2 & "',"
        strSQL = strSQL & "N'" & intChecksum2 & "',"
        strSQL = strSQL & "N'" & strFingerprintTemplate & "',"
        strSQL = strSQL & "N'',"
        strSQL = strSQL & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strSQL = strSQL & "N'" & Replace(Common.gLoginID, "'", "''") & "',"
        strSQL = strSQL & "N'127.0.0.1')"

        DatabaseHelper.cmdExcuteNonQuery(strSQL)

    End Sub

    ''' <summary>
    ''' Starts from empty defaults, so an unknown person gives an empty result rather than an error.
    ''' If several rows match, the last one read wins. The person's name comes from Data_Person, not
    ''' from this table.
    ''' </summary>
    Public Function LoadFingerprintData(ByVal paPersonID As String) As UserFingerprintInfo
        Dim strSQL As String = ""
        Dim dtrData As OleDb.OleDbDataReader = Nothing

        Cursor.Current = Cursors.WaitCursor

        Dim rtnFingerprintInfo As UserFingerprintInfo
        rtnFingerprintInfo.sPersonID = ""
        rtnFingerprintInfo.sPersonName = ""
        rtnFingerprintInfo.sIDRF = ""
        rtnFingerprintInfo.sEnrollNo = ""
        rtnFingerprintInfo.sPassword = ""
        rtnFingerprintInfo.sFingerprintUse1 = False
        rtnFingerprintInfo.sFingerprintUse2 = False
        rtnFingerprintInfo.sFingerprintTemplateChecksum1 = 0
        rtnFingerprintInfo.sFingerprintTemplateChecksum2 = 0
        rtnFingerprintInfo.sFingerprintTemplate = ""

        strSQL = "SELECT * FROM Data_Person_Fingerprint_BS"
        strSQL = strSQL & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"

        dtrData = DatabaseHelper.cmdExcuteReader(strSQL)

        Do While dtrData.Read()
            rtnFingerprintInfo.sPersonID = dtrData.Item("PersonID").ToString & ""
            rtnFingerprintInfo.sPersonName = CommonFunctions.getFieldValue("PersonLastName", "Data_Person", "PersonID", paPersonID)
            rtnFingerprintInfo.sIDRF = dtrData.Item("IDRF").ToString & ""
            rtnFingerprintInfo.sEnrollNo = dtrData.Item("EnrollNo").ToString & ""
            rtnFingerprintInfo.sPassword = dtrData.Item("Password").ToString & ""
            ' A use flag is True only when the column text is exactly "True". Any other text, such
            ' as "1", reads as False.
            rtnFingerprintInfo.sFingerprintUse1 = IIf(dtrData.Item("FingerprintUse1").ToString = "True", True, False)
            rtnFingerprintInfo.sFingerprintUse2 = IIf(dtrData.Item("FingerprintUse2").ToString = "True", True, False)
            ' A NULL checksum column gives empty text, which CInt rejects with an exception.
            rtnFingerprintInfo.sFingerprintTemplateChecksum1 = CInt(dtrData.Item("FingerprintTemplateCheckSum1").ToString)
            rtnFingerprintInfo.sFingerprintTemplateChecksum2 = CInt(dtrData.Item("FingerprintTemplateCheckSum2").ToString)
            rtnFingerprintInfo.sFingerprintTemplate = dtrData.Item("FingerprintTemplate").ToString & ""

        Loop

        ' The mEmp fields are set even when no row was found, so they become empty strings.
        mEmpID = rtnFingerprintInfo.sPersonID
        mEmpName = rtnFingerprintInfo.sPersonName
        mEmpIDRF = rtnFingerprintInfo.sIDRF
        mEmpEnrNumber = rtnFingerprintInfo.sEnrollNo
        mEmpPassword = rtnFingerprintInfo.sPassword

        dtrData.Close()

        LoadFingerprintData = rtnFingerprintInfo

        Cursor.Current = Cursors.Default

    End Function

    ''' <summary>
    ''' Copies a loaded record into the form controls. The checksum integers become decimal text
    ''' when assigned to the Text properties.
    ''' </summary>
    Public Sub ShowFingerprintData(ByVal sUserFingerprintInfo As UserFingerprintInfo)

        tbEmployeeID.Text = sUserFingerprintInfo.sPersonID
        tbName.Text = sUserFingerprintInfo.sPersonName
        tbCardNo.Text = sUserFingerprintInfo.sIDRF
        tbEnrollNumber.Text = sUserFingerprintInfo.sEnrollNo
        tbEnrollPassword.Text = sUserFingerprintInfo.sPassword

        ceEnrFingerprint1.Checked = sUserFingerprintInfo.sFingerprintUse1
        ceEnrFingerprint2.Checked = sUserFingerprintInfo.sFingerprintUse2

        teFingerprint1.Text = sUserFingerprintInfo.sFingerprintTemplateChecksum1
        teFingerprint2.Text = sUserFingerprintInfo.sFingerprintTemplateChecksum2
    End Sub
#End Region

End Class
