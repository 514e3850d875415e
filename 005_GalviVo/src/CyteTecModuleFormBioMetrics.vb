' Acts as a per-device communication worker that turns queued database packets into fingerprint or
' iris enrollment operations on one reader. Load reads Setup.xml and then the language file it
' names, connects to the database, takes the device model, ID, IP and port from the command line,
' and enables tmrPacket. Each tick checks Comm_Send_Packet for rows with status SW aimed at
' gDeviceIP. If one exists, MakeSendData pauses the timer, reads every such row and routes it by
' command code through CheckPacketCommand to a register or unregister routine. Each routine writes
' its outcome back through SaveReturnMessage as status SC or SE. The whole flow shares one
' database connection, opened in Load and closed when the form closes.
Imports CyteTecon

Public Class CyteTecModuleFormBioMetrics
    ' define custom memebers
    Dim intRetryCount As Integer
    ''' <summary>
    ''' Filled in Load from the first four command-line arguments, in this order: model, ID, IP,
    ''' port.
    ''' </summary>
    Dim sPaDeviceModel, sPaDeviceID, sPaDeviceIP, sPaDevicePort As String
    ''' <summary>
    ''' Public copies of the device parameters. gDeviceIP is the key that selects which
    ''' Comm_Send_Packet rows this instance handles.
    ''' </summary>
    Public gDeviceModel, gDeviceID, gDeviceIP, gDevicePort As String

    '09. Biostation Module 17
    Dim strGlobalPersonID As String
    Private m_CardHolderCard1 As String
    Private m_CardHolderCard2 As String
    Private m_CardHolderCard3 As String

    ' #Region "Language : Common Item"
    Dim citAll As String

    ' #Region "Language : SetupForm"
    Public itm2001, itm2002, itm2003 As String
    ''' <summary>
    ''' These localized labels also act as reader model names in the existence queries: itm2011 and
    ''' itm2012 for BioStation, itm2013 for BioStation2, and itm2001 to itm2003 (declared above) for
    ''' BioEntry W.
    ''' </summary>
    Public itm2011, itm2012, itm2013, itm2021 As String
    Public itm0101, itm0102, itm0103 As String
    Public itm0201, itm0202, itm0203 As String

    ' #Region "Language : "
    Public msg1611, msg1612 As String
    ''' <summary>
    ''' Like the other msg fields, these are filled by LoadLanguageXml from the row of their table.
    ''' Inside this class they are only written; they are public for other code to read.
    ''' </summary>
    Public msg9000, msg9001, msg9002, msg9003, msg9004, msg9005 As String
    Public msg9006, msg9007, msg9008 As String
    Public msg9101, msg9102, msg9103, msg9104, msg9105 As String
    Public msg9501, msg9502, msg9503, msg9504 As String
    Public msg9600, msg9601, msg9602, msg9603, msg9604, msg9610 As String
    Public msg9111, msg9112 As String
    Public msg1621, msg1623 As String
    Public msg1701, msg1702, msg1703, msg1704, msg1705 As String
    Public msg0901, msg0902, msg0903, msg0904, msg0905, msg0906, msg0907 As String
    Public msg8011, msg8012 As String
    Public itmAll As String
    Public msg0001, msg0005 As String
    Public msg0011, msg0012, msg0013, msg0014, msg0015, msg0016 As String


    ''' <summary>
    ''' The connection opened in Load serves the timer and every handler for the form's whole
    ''' lifetime, so it is released only here.
    ''' </summary>
    Private Sub CyteTecModuleFormBioMetrics_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disonnect Database
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Order matters here. LoadSetupXml sets gLanguage and the database settings, LoadLanguageXml
    ''' needs gLanguage, and the connection needs the database settings. The timer starts last, so
    ''' polling begins only after the device IP is known.
    ''' </summary>
    Private Sub CyteTecModuleFormBioMetrics_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If gSWMain_Client = True Then
            Me.Close()
        End If

        ' load xml information
        LoadSetupXml()
        ' gLanguage holds a file name relative to the startup folder, as set by LoadSetupXml just
        ' above.
        LoadLanguageXml(gLanguage)

        ' connect to database
        DatabaseHelper.ConnectDatabaseNoMsg()

        ' check COMMAND Parameters from BioStation.vb
        sPaDeviceModel = My.Application.CommandLineArgs(0)
        sPaDeviceID = My.Application.CommandLineArgs(1)
        sPaDeviceIP = My.Application.CommandLineArgs(2)
        sPaDevicePort = My.Application.CommandLineArgs(3)

        ' The short model name "iCAM7000" is widened to "iCAM7000 Series" before it is copied to
        ' gDeviceModel and shown in the title. Other model names pass through unchanged.
        If sPaDeviceModel = "iCAM7000" Then
            sPaDeviceModel = "iCAM7000 Series"
        End If

        ' determine parameters
        gDeviceModel = sPaDeviceModel
        ' Copying into the public fields happens after normalization, so gDeviceModel carries the
        ' widened name.
        gDeviceID = sPaDeviceID
        gDeviceIP = sPaDeviceIP
        gDevicePort = sPaDevicePort

        ' title
        lbTitle.Text = "Communication Module: " & gDeviceModel

        ' start timer to check packtes to send
        tmrPacket.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the item and message fields from a language XML read into a DataSet. Tables are picked
    ''' by name. Tables with any other name are ignored. If a table has several rows, the last row's
    ''' values win. A matched table without one of the expected columns makes DataRow.Item throw.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        ' declare
        Dim filename As String = ""
        Dim xmlFile As DataSet = New DataSet
        Dim tblPerson As DataTable = New DataTable
        Dim i As Integer = 0

        ' read file
        filename = Application.StartupPath & "/" & strLanguageFile
        xmlFile = XmlHelper.ReadXMLFile(filename)

        ' The wait cursor covers the table walk and is reset to default after the loops finish.
        Cursor.Current = Cursors.WaitCursor

        ' tblPerson is reused as the loop variable, so the empty DataTable created above is
        ' discarded at once.
        For Each tblPerson In xmlFile.Tables
            For Each rowPerson As DataRow In tblPerson.Rows
                If tblPerson.TableName = "CommonItem" Then
                    citAll = rowPerson.Item("All").ToString.Trim
                ElseIf tblPerson.TableName = "SetupFormItem" Then
                    itm2001 = rowPerson.Item("itm2001").ToString.Trim
                    itm2002 = rowPerson.Item("itm2002").ToString.Trim
                    itm2003 = rowPerson.Item("itm2003").ToString.Trim
                    itm2011 = rowPerson.Item("itm2011").ToString.Trim
                    itm2012 = rowPerson.Item("itm2012").ToString.Trim
                    itm2013 = rowPerson.Item("itm2013").ToString.Trim
                    itm2021 = rowPerson.Item("itm2021").ToString.Trim
                ElseIf tblPerson.TableName = "CardHolderFormMessage" Then
                    ' Set Card
                    msg1611 = rowPerson.Item("msg1611").ToString.Trim
                    msg1612 = rowPerson.Item("msg1612").ToString.Trim
                    ' RF Card 
                    msg1621 = rowPerson.Item("msg1621").ToString.Trim
                    msg1623 = rowPerson.Item("msg1623").ToString.Trim
                    ' Biometric 
                    msg1701 = rowPerson.Item("msg1701").ToString.Trim
                    msg1702 = rowPerson.Item("msg1702").ToString.Trim
                    msg1703 = rowPerson.Item("msg1703").ToString.Trim
                    msg1704 = rowPerson.Item("msg1704").ToString.Trim
                    msg1705 = rowPerson.Item("msg1705").ToString.Trim
                    ' Set User Lock
                    msg8011 = rowPerson.Item("msg8011").ToString.Trim
                    msg8012 = rowPerson.Item("msg8012").ToString.Trim
                    ' Biostar_Register_user
                    msg9000 = rowPerson.Item("msg9000").ToString.Trim
                    msg9001 = rowPerson.Item("msg9001").ToString.Trim
                    msg9002 = rowPerson.Item("msg9002").ToString.Trim
                    msg9003 = rowPerson.Item("msg9003").ToString.Trim
                    msg9004 = rowPerson.Item("msg9004").ToString.Trim
                    msg9005 = rowPerson.Item("msg9005").ToString.Trim
                    msg9006 = rowPerson.Item("msg9006").ToString.Trim
                    msg9007 = rowPerson.Item("msg9007").ToString.Trim
                    msg9008 = rowPerson.Item("msg9008").ToString.Trim
                    ' TimeZone
                    msg9101 = rowPerson.Item("msg9101").ToString.Trim
                    msg9102 = rowPerson.Item("msg9102").ToString.Trim
                    msg9103 = rowPerson.Item("msg9103").ToString.Trim
                    msg9104 = rowPerson.Item("msg9104").ToString.Trim
                    msg9105 = rowPerson.Item("msg9105").ToString.Trim
                    ' Biostar_Register_Batch_user
                    msg9501 = rowPerson.Item("msg9501").ToString.Trim
                    msg9502 = rowPerson.Item("msg9502").ToString.Trim
                    msg9503 = rowPerson.Item("msg9503").ToString.Trim
                    msg9504 = rowPerson.Item("msg9504").ToString.Trim
                    ' Biostar_Unregister_user
                    msg9600 = rowPerson.Item("msg9600").ToString.Trim
                    msg9601 = rowPerson.Item("msg9601").ToString.Trim
                    msg9602 = rowPerson.Item("msg9602").ToString.Trim
                    msg9603 = rowPerson.Item("msg9603").ToString.Trim
                    msg9604 = rowPerson.Item("msg9604").ToString.Trim
                ElseIf tblPerson.TableName = "commonMessage" Then
                    msg0901 = rowPerson.Item("msg0901").ToString.Trim
                    msg0902 = rowPerson.Item("msg0902").ToString.Trim
                    msg0903 = rowPerson.Item("msg0903").ToString.Trim
                    msg0904 = rowPerson.Item("msg0904").ToString.Trim
                    msg0905 = rowPerson.Item("msg0905").ToString.Trim
                    msg0906 = rowPerson.Item("msg0906").ToString.Trim
                    msg0907 = rowPerson.Item("msg0907").ToString.Trim
                ElseIf tblPerson.TableName = "IrisManagementItem" Then
                    itm0101 = rowPerson.Item("itm0101").ToString.Trim
                    itm0102 = rowPerson.Item("itm0102").ToString.Trim
                    itm0103 = rowPerson.Item("itm0103").ToString.Trim
                    itm0201 = rowPerson.Item("itm0201").ToString.Trim
                    itm0202 = rowPerson.Item("itm0202").ToString.Trim
                    itm0203 = rowPerson.Item("itm0203").ToString.Trim
                ElseIf tblPerson.TableName = "IrisManagementMessage" Then
                    msg0001 = rowPerson.Item("msg0001").ToString.Trim
                    msg0005 = rowPerson.Item("msg0005").ToString.Trim
                    msg0011 = rowPerson.Item("msg0011").ToString.Trim
                    msg0012 = rowPerson.Item("msg0012").ToString.Trim
                    msg0013 = rowPerson.Item("msg0013").ToString.Trim
                    msg0014 = rowPerson.Item("msg0014").ToString.Trim
                    msg0015 = rowPerson.Item("msg0015").ToString.Trim
                    msg0016 = rowPerson.Item("msg0016").ToString.Trim
                End If
            Next
        Next

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads Setup.xml into the shared globals, using column positions rather than names. The
    ''' language table gives gLanguage from column 0, untrimmed. The database table gives server,
    ''' database name, login ID and password from columns 0 to 3.
    ''' </summary>
    Private Sub LoadSetupXml()
        ' declare
        Dim filename As String = ""
        Dim xmlFile As DataSet = New DataSet
        Dim tblPerson As DataTable = New DataTable

        ' define filename
        filename = Application.StartupPath & "/Setup.xml"
        ' read file
        xmlFile = XmlHelper.ReadXMLFile(filename)

        ' load file and store to structure
        For Each tblPerson In xmlFile.Tables
            For Each rowPerson As DataRow In tblPerson.Rows
                If tblPerson.TableName = "language" Then
                    ' If the language table has several rows, the last one sets gLanguage.
                    gLanguage = rowPerson(0).ToString
                ElseIf tblPerson.TableName = "database" Then
                    Dim strDatabasePassword As String
                    ' load information
                    gDatabaseServer = rowPerson(0).ToString.Trim
                    gDatabaseName = rowPerson(1).ToString.Trim
                    gDatabaseLoginID = rowPerson(2).ToString.Trim
                    gDatabaseLoginPassword = rowPerson(3).ToString.Trim
                    ' check for encrypted password
                    strDatabasePassword = Common.DecryptString(gDatabaseLoginPassword)
                    If Mid(strDatabasePassword, 1, 9) = "Encrypted" Then
                        ' Drops the nine-character marker. For example, a decrypted value
                        ' "Encryptedabc" has length 12, so Mid(…, 10, 3) yields "abc".
                        gDatabaseLoginPassword = Mid(strDatabasePassword, 10, Len(strDatabasePassword) - 9)
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Every SQL statement in this class is built by string concatenation, and values pass through
    ''' this helper before going inside N'…' literals. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlEscape(ByVal strValue As String) As String
        ' double single quotes for use inside a SQL string literal
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' A cheap probe that runs before the full read: it fetches at most one matching row, so
    ''' MakeSendData runs only when work is waiting.
    ''' </summary>
    Private Sub tmrPacket_Tick(sender As Object, e As EventArgs) Handles tmrPacket.Tick
        ' declare
        Dim strSql As String = ""
        Dim cmd As Object

        ' sql
        strSql = "SELECT TOP(1) * FROM Comm_Send_Packet"
        ' Rows belong to this instance only when DestIPAddress equals gDeviceIP and PacketStatus
        ' is SW. Handled rows move to SC or SE, so they are not picked up again.
        strSql &= " WHERE DestIPAddress = N'" & SqlEscape(gDeviceIP) & "'"
        strSql &= " AND PacketStatus = N'SW'"
        ' excute
        cmd = DatabaseHelper.cmdExcuteScalar(strSql)
        ' ExecuteScalar gives the first column of the first row, or Nothing when no row matches. A
        ' tick with nothing waiting does nothing.
        If cmd <> Nothing Then
            MakeSendData()
        End If
    End Sub

    ''' <summary>
    ''' Reads every waiting packet for this device and dispatches each one. The timer is stopped
    ''' first, so device operations that take longer than the interval do not cause overlapping
    ''' ticks. It is restarted on both exit paths.
    ''' </summary>
    Private Sub MakeSendData()
        ' declare
        Dim strSql As String = ""
        Dim drSend As OleDb.OleDbDataReader = Nothing
        Dim strData1, strData2, strData3, strData4, strData5 As String
        Dim strPacketIDX As String
        Dim strPacketCommand As String
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strSenderIP As String
        strSenderIP = ""

        Dim blnResult As Boolean = False

        ' stop timer
        tmrPacket.Stop()

        ' sql
        ' get packet data
        strSql = "SELECT * FROM Comm_Send_Packet"
        strSql &= " WHERE DestIPAddress = N'" & SqlEscape(gDeviceIP) & "'"
        strSql &= " AND PacketStatus = N'SW'"
        ' excute
        If DatabaseHelper.gDatabaseConnection.State = ConnectionState.Closed Then
            tmrPacket.Start()
            Exit Sub
        Else
            Try
                drSend = DatabaseHelper.cmdExcuteReader(strSql)
                ' Rows are handled one after another in reader order. Each handler writes its own
                ' result before the next row is read.
                While drSend.Read()
                    ' retreive information
                    strPacketIDX = Trim(drSend("PacketIDX").ToString)
                    strSenderIP = Trim(drSend("SenderIPAddress").ToString)
                    strPacketCommand = Trim(drSend("PacketCommand").ToString)
                    strSystemWorkID = Trim(drSend("SystemWorkID").ToString)
                    strDeviceID = Trim(drSend("DeviceID").ToString)
                    strData1 = Trim(drSend("PacketData1").ToString)
                    strData2 = Trim(drSend("PacketData2").ToString)
                    strData3 = Trim(drSend("PacketData3").ToString)
                    strData4 = Trim(drSend("PacketData4").ToString)
                    strData5 = Trim(drSend("PacketData5").ToString)

                    ' gDeviceIP is passed instead of the row's DestIPAddress. The query already
                    ' made these equal.
                    CheckPacketCommand(gDeviceIP, strSystemWorkID, strDeviceID, strPacketCommand, strData1, strData2, strData3, strData4, strData5)
                End While
            Finally
                ' The Finally block closes the reader and resumes polling even if a handler
                ' throws. The exception itself still propagates.
                If drSend IsNot Nothing Then drSend.Close()
                tmrPacket.Start()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Maps a packet command to its routine. Each IDR…/IDD… pair goes to the same routine, which
    ''' decides between register and unregister from its last argument ("Reg" registers, anything
    ''' else unregisters). A command with no case is ignored, so its row stays in SW and is read
    ''' again on later ticks.
    ''' </summary>
    Public Sub CheckPacketCommand(ByVal strDeviceIP As String, ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Select Case strCommand
            Case "IDRBS"
                RegisterFingerprintBS(strDeviceIP, strData1, strData2, strData3, strData4, strData5)    ' device ip, person id, card no, person name, password, register flag
            Case "IDDBS"
                RegisterFingerprintBS(strDeviceIP, strData1, strData2, strData3, strData4, strData5)    ' device ip, person id, card no, person name, password, register flag

            Case "IDRBS2"
                RegisterFingerprintBS2(strDeviceIP, strData1, strData2, strData3, strData4, strData5)    ' device ip, person id, card no, person name, password, register flag
            Case "IDDBS2"
                RegisterFingerprintBS2(strDeviceIP, strData1, strData2, strData3, strData4, strData5)    ' device ip, person id, card no, person name, password, register flag

            Case "IDRTSG"
                RegisterFingerprintTSG(strDeviceIP, strData1, strData2, strData3, strData4, strData5)     ' device ip, person id, card no, person name, password, register flag
            Case "IDDTSG"
                RegisterFingerprintTSG(strDeviceIP, strData1, strData2, strData3, strData4, strData5)     ' device ip, person id, card no, person name, password, register flag

            Case "IDRIRID"
                ' Iris routines take no password: strData4 is dropped and strData5 is passed as
                ' the register flag.
                RegisterIrisICAM(strDeviceIP, strData1, strData2, strData3, strData5)   ' device ip, person id, card no, person name, register flag
            Case "IDDIRID"
                RegisterIrisICAM(strDeviceIP, strData1, strData2, strData3, strData5)   ' device ip, person id, card no, person name, register flag

        End Select
    End Sub


#Region "Fingerprint"
#Region "BioStation"
    Private Sub btFingerMngmt1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btIrisMngmt1_Click(sender As Object, e As EventArgs)
    End Sub

#Region "BioStation"
    ''' <summary>
    ''' Counts enabled fingerprint readers whose model matches either BioStation label. A DBNull
    ''' result or a count of "0" gives False, and any other count gives True.
    ''' </summary>
    Public Function CheckFingerprintBSExist() As Boolean
        ' declare
        Dim strSql As String
        Dim cmd As Object

        ' sql
        strSql = "SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & SqlEscape(itm2011) & "' OR FingerprintModel = N'" & SqlEscape(itm2012) & "')"
        ' excute
        cmd = DatabaseHelper.cmdExcuteScalar(strSql)
        If IsDBNull(cmd) = True Then
            Return False
        Else
            If cmd.ToString = "0" Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Re-enrolls one person on a BioStation reader. The enroll number is the stored one, or the
    ''' card number when none is stored. Existing data is reset, the enrollment is deleted on the
    ''' device, and on a "Reg" request with a successful delete the person is enrolled again. The
    ''' outcome is then written to the packet row. Any step without a result leaves ER0000, which is
    ''' recorded as SE.
    ''' </summary>
    Private Sub RegisterFingerprintBS(ByVal paDeviceIP As String, ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPersonName As String, ByVal paPassword As String, ByVal paRegUnreg As String)
        ' declare
        Dim FP_Mngmt As FingerprintManagementBioStation
        Dim strEnrollNo, rtnString As String
        Dim blnResult As Boolean

        rtnString = "ER0000"

        ' check enroll number for existance
        strEnrollNo = CommonFunctions.getFieldValue("EnrollNo", "Data_Person_Fingerprint_BS", "PersonID", paPersonID)

        ' check for existance and determine enroll nunber
        strEnrollNo = IIf(strEnrollNo = "", paCardNo, strEnrollNo)
        ' set data
        FP_Mngmt = New FingerprintManagementBioStation
        With FP_Mngmt
            ' clear existing entry
            .SaveDefaultCardHolderFingerData(paPersonID, paCardNo, paPassword)
            ' The device IP is set on the helper after the cardholder data is reset and before any
            ' device call.
            .mDeviceIP = paDeviceIP
            ' delete or unregister
            rtnString = .DeleteEnrollData(paDeviceIP, strEnrollNo, paPersonID, paPersonName, paCardNo)

            ' save or register
            If paRegUnreg = "Reg" Then
                ' Registration happens only after the delete returns exactly OK0000. A failed
                ' delete leaves its own code as the result, and the person is not enrolled.
                If rtnString = "OK0000" Then
                    ' check fingerprint setting
                    ' get user setting
                    blnResult = GetFingerUseOrNotBS(paPersonID)
                    ' The FingerprintUse1 setting is passed as the last argument and decides how
                    ' the enrollment is stored.
                    rtnString = .SetEnrollData(paDeviceIP, paPersonID, paPersonName, paCardNo, strEnrollNo, paPassword, blnResult)
                End If
            End If
        End With

        ' save the returned message
        SaveReturnMessage(paDeviceIP, IIf(paRegUnreg = "Reg", "IDRBS", "IDDBS"), rtnString, paPersonID, paCardNo, paPersonName, paPassword, paRegUnreg)
    End Sub

    ''' <summary>
    ''' Returns False only when the last matching row's FingerprintUse1 reads exactly "False". With
    ''' no row, strResult stays "0", and a NULL column gives "", so both of those cases return True.
    ''' </summary>
    Private Function GetFingerUseOrNotBS(ByVal pPID As String) As Boolean
        ' declare
        Dim drd As OleDb.OleDbDataReader
        Dim strResult, strSql As String
        strResult = "0"

        ' sql
        strSql = "SELECT PersonID, FingerprintUse1 FROM Data_Person_Fingerprint_BS WHERE PersonID = N'" & SqlEscape(pPID) & "'"
        ' excute and retreive data
        drd = DatabaseHelper.cmdExcuteReader(strSql)

        ' All matching rows are read, so with duplicate PersonID rows the last one read decides.
        If drd.HasRows Then
            While drd.Read()
                strResult = drd("FingerprintUse1").ToString
            End While
        End If

        drd.Close()

        Return IIf(strResult = "False", False, True)
    End Function

    ''' <summary>
    ''' Returns the helper's result for enrolling everyone on the device at paDeviceIP in one batch.
    ''' </summary>
    Private Function RegisterBatchFingerprintBS(ByVal paDeviceIP As String) As Boolean
        ' declare 
        Dim FP_Mngmt As FingerprintManagementBioStation
        Dim blnResult As Boolean = True

        FP_Mngmt = New FingerprintManagementBioStation
        With FP_Mngmt
            blnResult = .SetAllEnrollData(paDeviceIP)
        End With

        Return blnResult
    End Function

    ''' <summary>
    ''' Returns the helper's result for deleting every enrollment on the device at paDeviceIP.
    ''' </summary>
    Private Function UnregisterBatchFingerprintBS(ByVal paDeviceIP As String) As Boolean
        ' declare 
        Dim FP_Mngmt As FingerprintManagementBioStation
        Dim blnResult As Boolean = True

        FP_Mngmt = New FingerprintManagementBioStation
        With FP_Mngmt
            blnResult = .DeleteAllEnrollData(paDeviceIP)
        End With

        Return blnResult
    End Function

#End Region

#Region "BioStation2"
    ''' <summary>
    ''' Same rule as CheckFingerprintBSExist, but it matches only the single BioStation2 label
    ''' itm2013.
    ''' </summary>
    Public Function CheckFingerprintBS2Exist() As Boolean
        ' declare
        Dim strSql As String
        Dim cmd As Object

        ' sql
        strSql = "SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & SqlEscape(itm2013) & "')"
        ' excute
        cmd = DatabaseHelper.cmdExcuteScalar(strSql)
        If IsDBNull(cmd) = True Then
            Return False
        Else
            If cmd.ToString = "0" Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Runs the same steps with the same helper class and the same Data_Person_Fingerprint_BS table
    ''' as RegisterFingerprintBS. Only the command codes written back differ (IDRBS2/IDDBS2), which
    ''' lets the result find the BioStation2 packet row.
    ''' </summary>
    Private Sub RegisterFingerprintBS2(ByVal paDeviceIP As String, ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPersonName As String, ByVal paPassword As String, ByVal paRegUnreg As String)
        ' declare
        Dim FP_Mngmt As FingerprintManagementBioStation
        Dim strEnrollNo, rtnString As String
        Dim blnResult As Boolean

        rtnString = "ER0000"

        ' check enroll number for existance
        strEnrollNo = CommonFunctions.getFieldValue("EnrollNo", "Data_Person_Fingerprint_BS", "PersonID", paPersonID)

        ' check for existance and determine enroll nunber
        strEnrollNo = IIf(strEnrollNo = "", paCardNo, strEnrollNo)
        ' set data
        FP_Mngmt = New FingerprintManagementBioStation
        With FP_Mngmt
            ' clear existing entry
            .SaveDefaultCardHolderFingerData(paPersonID, paCardNo, paPassword)
            .mDeviceIP = paDeviceIP
            ' delete or unregister
            rtnString = .DeleteEnrollData(paDeviceIP, strEnrollNo, paPersonID, paPersonName, paCardNo)

            ' save or register
            If paRegUnreg = "Reg" Then
                If rtnString = "OK0000" Then
                    ' check fingerprint setting
                    ' get user setting
                    blnResult = GetFingerUseOrNotBS(paPersonID)
                    rtnString = .SetEnrollData(paDeviceIP, paPersonID, paPersonName, paCardNo, strEnrollNo, paPassword, blnResult)
                End If
            End If
        End With

        ' save the returned message
        SaveReturnMessage(paDeviceIP, IIf(paRegUnreg = "Reg", "IDRBS2", "IDDBS2"), rtnString, paPersonID, paCardNo, paPersonName, paPassword, paRegUnreg)
    End Sub

    ''' <summary>
    ''' Same query and the same "only exact False is False" rule as GetFingerUseOrNotBS, against
    ''' Data_Person_Fingerprint_BS.
    ''' </summary>
    Private Function GetFingerUseOrNotBS2(ByVal pPID As String) As Boolean
        ' declare
        Dim drd As OleDb.OleDbDataReader
        Dim strResult, strSql As String
        strResult = "0"

        ' sql
        strSql = "SELECT PersonID, FingerprintUse1 FROM Data_Person_Fingerprint_BS WHERE PersonID = N'" & SqlEscape(pPID) & "'"
        ' excute and retreive data
        drd = DatabaseHelper.cmdExcuteReader(strSql)

        If drd.HasRows Then
            While drd.Read()
                strResult = drd("FingerprintUse1").ToString
            End While
        End If

        drd.Close()

        Return IIf(strResult = "False", False, True)
    End Function

    ''' <summary>
    ''' Same batch enroll as the BioStation version, using the same helper class.
    ''' </summary>
    Private Function RegisterBatchFingerprintBS2(ByVal paDeviceIP As String) As Boolean
        ' declare 
        Dim FP_Mngmt As FingerprintManagementBioStation
        Dim blnResult As Boolean = True

        FP_Mngmt = New FingerprintManagementBioStation
        With FP_Mngmt
            blnResult = .SetAllEnrollData(paDeviceIP)
        End With

        Return blnResult
    End Function

    ''' <summary>
    ''' Same batch delete as the BioStation version, using the same helper class.
    ''' </summary>
    Private Function UnregisterBatchFingerprintBS2(ByVal paDeviceIP As String) As Boolean
        ' declare 
        Dim FP_Mngmt As FingerprintManagementBioStation
        Dim blnResult As Boolean = True

        FP_Mngmt = New FingerprintManagementBioStation
        With FP_Mngmt
            blnResult = .DeleteAllEnrollData(paDeviceIP)
        End With

        Return blnResult
    End Function

#End Region

#Region "BioEntry W"
    ''' <summary>
    ''' Counts enabled fingerprint readers matching any of the three BioEntry W labels, itm2001 to
    ''' itm2003. A DBNull result or a count of "0" gives False.
    ''' </summary>
    Public Function CheckFingerprintTSGExist() As Boolean
        ' declare
        Dim strSql As String
        Dim cmd As Object

        ' sql
        strSql = "SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & SqlEscape(itm2001) & "' OR FingerprintModel = N'" & SqlEscape(itm2002) & "' OR FingerprintModel = N'" & SqlEscape(itm2003) & "')"
        ' excute
        cmd = DatabaseHelper.cmdExcuteScalar(strSql)
        If IsDBNull(cmd) = True Then
            Return False
        Else
            If cmd.ToString = "0" Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' BioEntry W version of the re-enroll sequence. It uses the TSG table and helper and always
    ''' works on finger index "1". The enroll number falls back to the card number, the existing
    ''' enrollment is deleted, and a "Reg" request re-enrolls only after the delete returns OK0000.
    ''' </summary>
    Private Sub RegisterFingerprintTSG(ByVal paDeviceIP As String, ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPersonName As String, ByVal paPassword As String, ByVal paRegUnreg As String)
        ' declare
        Dim FP_Mngmt As FingerprintManagementTSG
        Dim strEnrollNo, rtnString As String
        Dim blnResult As Boolean
        rtnString = "ER0000"

        ' check enroll number for existance
        strEnrollNo = CommonFunctions.getFieldValue("EnrollNo", "Data_Person_Fingerprint_TSG", "PersonID", paPersonID)

        ' check for existance and determine enroll nunber
        strEnrollNo = IIf(strEnrollNo = "", paCardNo, strEnrollNo)
        ' set data
        FP_Mngmt = New FingerprintManagementTSG
        With FP_Mngmt
            ' clear existing entry
            .SaveDefaultCardHolderFingerData(paPersonID, "1", paCardNo)
            .EnrollData.Initialize()

            ' delete or unregister
            .mEmpID = paPersonID                 'Person Id For BioEntry W
            .mEmpName = paPersonName             'Person Name For BioEntry W
            .mEmpIDRF = paCardNo                 'Person CardNo For BioEntry W
            .mEmpIDX = "1"                       'Finger IDX For BioEntry W
            .mEmpEnrNumber = strEnrollNo         'EnrollNo For BioEntry W

            rtnString = .DeleteEnrollData(paDeviceIP, strEnrollNo, paPersonID, paPersonName, "1", paCardNo)

            ' save or register
            If paRegUnreg = "Reg" Then
                If rtnString = "OK0000" Then
                    ' check fingerprint setting
                    ' get user setting
                    blnResult = GetFingerUseOrNotTSG(paPersonID)

                    rtnString = .SetEnrollData(paDeviceIP, paPersonID, paPersonName, "1", paCardNo, strEnrollNo, paPassword, blnResult)
                End If
            End If
        End With

        ' save the returned message
        SaveReturnMessage(paDeviceIP, IIf(paRegUnreg = "Reg", "IDRTSG", "IDDTSG"), rtnString, paPersonID, paCardNo, paPersonName, paPassword, paRegUnreg)

    End Sub

    ''' <summary>
    ''' Same rule as GetFingerUseOrNotBS, read from Data_Person_Fingerprint_TSG: only an exact
    ''' "False" in the last matching row returns False.
    ''' </summary>
    Private Function GetFingerUseOrNotTSG(ByVal pPID As String) As Boolean
        ' declare
        Dim drd As OleDb.OleDbDataReader
        Dim strResult, strSql As String
        strResult = "0"

        ' sql
        strSql = "SELECT PersonID, FingerprintUse1 FROM Data_Person_Fingerprint_TSG WHERE PersonID = N'" & SqlEscape(pPID) & "'"
        ' excute and retreive data
        drd = DatabaseHelper.cmdExcuteReader(strSql)

        If drd.HasRows Then
            While drd.Read()
                strResult = drd("FingerprintUse1").ToString
            End While
        End If

        drd.Close()

        Return IIf(strResult = "False", False, True)
    End Function


#End Region
#End Region

#Region "Iris"
    ''' <summary>
    ''' True when at least one enabled iris reader exists, regardless of its IP. A DBNull result or
    ''' a count of "0" gives False.
    ''' </summary>
    Public Function CheckIrisDeviceExist() As Boolean
        ' declare
        Dim strSql As String
        Dim cmd As Object

        ' sql
        strSql = "SELECT COUNT(*) FROM System_Device_Reader_Iris WHERE ReaderEnable = N'1'"
        ' excute
        cmd = DatabaseHelper.cmdExcuteScalar(strSql)
        If IsDBNull(cmd) = True Then
            Return False
        Else
            If cmd.ToString = "0" Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Registers or unregisters a person on the iris reader at paDeviceIP. An IrisManagement form
    ''' serves as the device helper and is closed afterwards. Only a DBNull count skips the work,
    ''' and in that case no result is written back. If the person has no Data_Person_Iris row, the
    ''' loop does nothing and ER0000 is recorded as SE.
    ''' </summary>
    Private Sub RegisterIrisICAM(ByVal paDeviceIP As String, ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPersonName As String, ByVal paRegUnreg As String)
        ' declare
        Dim drd As OleDb.OleDbDataReader
        Dim cmd As Object
        Dim strSql As String

        Dim strPersonID As String
        Dim strCardNo As String
        Dim rtnString As String
        rtnString = "ER0000"

        ' sql
        strSql = "SELECT COUNT(*) FROM System_Device_Reader_Iris WHERE ReaderEnable = N'1' AND IrisIP = N'" & SqlEscape(paDeviceIP) & "'"
        ' excute
        cmd = DatabaseHelper.cmdExcuteScalar(strSql)
        If IsDBNull(cmd) = True Then
        Else
            Dim fMngmt As IrisManagement
            fMngmt = New IrisManagement
            ' sql
            strSql = "SELECT * FROM Data_Person_Iris"
            strSql &= " WHERE PersonID = N'" & SqlEscape(paPersonID) & "'"
            ' retreive data
            drd = DatabaseHelper.cmdExcuteReader(strSql)
            ' The device call runs once per stored iris row for this person, and only the last
            ' call's result is kept.
            While drd.Read()
                strPersonID = drd("PersonID").ToString
                strCardNo = drd("IDRF").ToString
                fMngmt.teUserName.Text = paPersonName
                ' The packet's own card number and name are sent, not the IDRF value read from the
                ' row.
                fMngmt.SetIrisUserData(paPersonID, paCardNo, paPersonName)
                ' register
                If paRegUnreg = "Reg" Then
                    rtnString = fMngmt.RegisterUserAt(paDeviceIP)
                Else
                    ' unregister
                    rtnString = fMngmt.UnregisterUser(paDeviceIP)
                End If
            End While
            drd.Close()
            ' The device control reference is cleared before Close, so closing the helper form
            ' does not act on it.
            fMngmt.o_DeviceControl = Nothing
            fMngmt.Close()
            fMngmt = Nothing

            ' save the returned message
            SaveReturnMessage(paDeviceIP, IIf(paRegUnreg = "Reg", "IDRIRID", "IDDIRID"), rtnString, paPersonID, paCardNo, paPersonName, "", paRegUnreg)
        End If
    End Sub
#End Region
#End Region

#Region "Save Data"
    ''' <summary>
    ''' Writes a handler's outcome back to the queue. Any message starting with "OK" (for example
    ''' OK0000) sets status SC, and anything else (for example ER0000) sets SE. Rows are matched by
    ''' destination IP, command and each non-empty data field, so one call may update several
    ''' identical packets.
    ''' </summary>
    Public Sub SaveReturnMessage(ByVal strDeviceIP As String, ByVal strCommand As String, ByVal strReturnMessage As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        ' declare
        Dim strSQL As String
        Dim strStatus As String
        strSQL = ""

        ' message
        If Mid(strReturnMessage, 1, 2) = "OK" Then
            strStatus = "SC"
        Else
            strStatus = "SE"
        End If

        'sql
        strSQL = "UPDATE Comm_Send_Packet"
        strSQL &= " SET PacketStatus = N'" & strStatus & "',"
        strSQL &= "     PacketResult =  N'" & SqlEscape(strReturnMessage) & "'"
        strSQL &= " WHERE DestIPAddress = N'" & SqlEscape(strDeviceIP) & "'"
        strSQL &= "     AND PacketCommand = N'" & SqlEscape(strCommand) & "'"
        ' Empty arguments are left out of the filter, so that column matches any value. For
        ' example, the iris handler passes "" as the password, so PacketData4 is not compared.
        If strData1 <> "" Then strSQL &= " AND PacketData1 = N'" & SqlEscape(strData1) & "'"
        If strData2 <> "" Then strSQL &= " AND PacketData2 = N'" & SqlEscape(strData2) & "'"
        If strData3 <> "" Then strSQL &= " AND PacketData3 = N'" & SqlEscape(strData3) & "'"
        If strData4 <> "" Then strSQL &= " AND PacketData4 = N'" & SqlEscape(strData4) & "'"
        If strData5 <> "" Then strSQL &= " AND PacketData5 = N'" & SqlEscape(strData5) & "'"

        ' With the connection closed, nothing is written. The row stays in SW and is picked up
        ' again on a later poll.
        If DatabaseHelper.gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        Else
            DatabaseHelper.cmdExcuteNonQuery(strSQL)
        End If

    End Sub

    ''' <summary>
    ''' Same SC/SE rule as SaveReturnMessage, but it targets exactly one row by PacketIDX. The five
    ''' data arguments do not affect the statement.
    ''' </summary>
    Public Sub SaveReturnMessageNew(ByVal strDeviceIP As String, ByVal strCommand As String, ByVal strReturnMessage As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String, ByVal paPacketIDX As String)
        ' declare
        Dim strSQL As String
        Dim strStatus As String
        strSQL = ""

        'sql determin
        If Mid(strReturnMessage, 1, 2) = "OK" Then
            strStatus = "SC"
        Else
            strStatus = "SE"
        End If

        'sql
        strSQL = "UPDATE Comm_Send_Packet"
        strSQL &= " SET PacketStatus = N'" & strStatus & "',"
        strSQL &= " PacketResult =  N'" & SqlEscape(strReturnMessage) & "'"
        strSQL &= " WHERE PacketIDX = N'" & SqlEscape(paPacketIDX) & "'"

        If DatabaseHelper.gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        Else
            DatabaseHelper.cmdExcuteNonQuery(strSQL)
        End If

    End Sub
#End Region
End Class
