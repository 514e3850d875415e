Imports System.Data.OleDb
Imports CyteTecon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

''' <summary>
''' The fingerprint form of the UC terminals (readers of model itm2021), which the UC fingerprint comm server (013)
''' serves: it holds a holder's UC fingerprint row (Data_Person_Fingerprint_UC: card, enroll number, PIN) and queues
''' for the server, in Comm_Send_Packet_Fingerprint_UC, a holder's registration on the terminals of the holder's
''' access rights (REG), its deletion from every terminal (UREG) and the clearing of a terminal (URGA), each terminal
''' named by its FingerprintDeviceID; the queue runs once this PC's control row says RSTART. The individual page
''' shows one holder, the batch page sends or deletes the searched holders (mBatchCardHolderSQL).
''' </summary>
Public Class FingerprintManagementUC
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelControl1 As New PanelControl
    Friend WithEvents lbFGREnrollmentTitle As New LabelControl
    Friend WithEvents lkExit As New LabelControl
    Friend WithEvents LayoutControl1 As New LayoutControl
    Friend WithEvents tbEmployeeID As New TextEdit
    Friend WithEvents tbName As New TextEdit
    Friend WithEvents tbCardNo As New TextEdit
    Friend WithEvents tbEnrollNumber As New TextEdit
    Friend WithEvents btSetEnrollData As New SimpleButton
    Friend WithEvents btDeleteEnrollData As New SimpleButton
    Friend WithEvents cbeFingerprintDeviceBatch As New ComboBoxEdit
    Friend WithEvents btSetAllEnrollData As New SimpleButton
    Friend WithEvents btDeleteAllEnrollData As New SimpleButton
    Friend WithEvents tgIndividual As New LayoutControlGroup
    Friend WithEvents tgBatch As New LayoutControlGroup
    ''' <summary>
    ''' The five layout items whose captions LoadLanguageXml sets; they are assigned only in the
    ''' constructor, which is why they can be ReadOnly, while the button items are not kept because
    ''' their captions are hidden.
    ''' </summary>
    Private ReadOnly lbEnrEmployeeID, lbEnrName, lblEnrCardNo, lblEnrNumber, lblFingerprintDeviceBatch As LayoutControlItem

    Public mEmpID, mEmpName, mEmpIDRF, mEmpIDX, mEmpEnrNumber, mEmpPassword As String
    ''' <summary>
    ''' Read by SetAllEnrollData and run as given, so the caller must set it before a batch send,
    ''' and its result must carry a PersonID column.
    ''' </summary>
    Public mBatchCardHolderSQL As String

    ''' <summary>
    ''' Filled by LoadLanguageXml and Nothing until then; itmAll is both the first combo entry and
    ''' the value the queries compare against to mean every terminal, and itm2021 is the
    ''' FingerprintModel value the reader table is filtered on, so both must be loaded before any
    ''' query runs.
    ''' </summary>
    Private itmAll, itm2021, msg1702, msg1703, msg8011, msg8012 As String

    ''' <summary>
    ''' Builds the form in code: a title panel on top and a layout control holding the individual
    ''' and batch groups.
    ''' </summary>
    Public Sub New()
        Text = "Fingerprint Management (UC)"
        Size = New Size(480, 420)
        PanelControl1.Dock = DockStyle.Top
        PanelControl1.Height = 54
        lbFGREnrollmentTitle.Location = New Point(12, 18)
        lkExit.Location = New Point(420, 18)
        PanelControl1.Controls.AddRange({lbFGREnrollmentTitle, lkExit})
        LayoutControl1.Dock = DockStyle.Fill
        LayoutControl1.Root = New LayoutControlGroup With {.GroupBordersVisible = False}
        LayoutControl1.Root.Items.Add(tgIndividual)
        LayoutControl1.Root.Items.Add(tgBatch)
        ' The top values step by 30 so each control starts on its own row; the returned item is
        ' kept so its caption can be localized.
        lbEnrEmployeeID = AddItem(tgIndividual, tbEmployeeID, 30)
        lbEnrName = AddItem(tgIndividual, tbName, 60)
        lblEnrCardNo = AddItem(tgIndividual, tbCardNo, 90)
        lblEnrNumber = AddItem(tgIndividual, tbEnrollNumber, 120)
        ' The item caption is hidden, so the button's own text is its only label.
        AddItem(tgIndividual, btSetEnrollData, 150).TextVisible = False
        AddItem(tgIndividual, btDeleteEnrollData, 180).TextVisible = False
        lblFingerprintDeviceBatch = AddItem(tgBatch, cbeFingerprintDeviceBatch, 240)
        AddItem(tgBatch, btSetAllEnrollData, 270).TextVisible = False
        AddItem(tgBatch, btDeleteAllEnrollData, 300).TextVisible = False
        ' Adding the fill control before the top panel lets the docked panel take its strip first
        ' and the layout fill what remains.
        Controls.AddRange({LayoutControl1, PanelControl1})
    End Sub

    ''' <summary>
    ''' Puts the control into the layout control, wraps it in an item with a 120 by 20 caption area,
    ''' appends that to the group and returns the item so callers can set its caption.
    ''' </summary>
    Private Function AddItem(ByVal group As LayoutControlGroup, ByVal c As Control, ByVal top As Integer) As LayoutControlItem
        c.SetBounds(150, top, 280, 24)
        LayoutControl1.Controls.Add(c)
        Dim item As New LayoutControlItem With {.Control = c, .TextSize = New Size(120, 20)}
        group.Items.Add(item)
        Return item
    End Function

    ''' <summary>
    ''' Language comes first because itmAll and itm2021 feed both the combo and the reader query;
    ''' index 0 is always itmAll, followed by each enabled reader name, so the default batch target
    ''' is every terminal.
    ''' </summary>
    Private Sub FingerprintManagementUC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadLanguageXml(Common.gLanguage)
        cbeFingerprintDeviceBatch.Properties.Items.Clear()
        cbeFingerprintDeviceBatch.Properties.Items.Add(itmAll)
        For Each dr As DataRow In Readers(itmAll).Rows
            cbeFingerprintDeviceBatch.Properties.Items.Add(dr("ReaderName").ToString)
        Next
        cbeFingerprintDeviceBatch.SelectedIndex = 0
    End Sub

    Public Sub LoadLanguageXml(ByVal strLanguageFile As String)
        ' The file is read from the executable's folder; each row of the four known tables
        ' overwrites the fields, so the last row wins, and other tables are ignored.
        Dim dsLanguage As DataSet = XmlHelper.ReadXMLFile(Application.StartupPath & "/" & strLanguageFile)
        For Each dtLanguage As DataTable In dsLanguage.Tables
            For Each dr As DataRow In dtLanguage.Rows
                If dtLanguage.TableName = "CardHolderForm" Then
                    lbFGREnrollmentTitle.Text = dr("lbFingerprintManagementTitle").ToString.Trim
                    lkExit.Text = dr("lkExit").ToString.Trim
                    tgIndividual.Text = dr("tgIndividual").ToString.Trim
                    tgBatch.Text = dr("tgBatch").ToString.Trim
                    lbEnrEmployeeID.Text = dr("lbEnrEmployeeID").ToString.Trim
                    lbEnrName.Text = dr("lbEnrName").ToString.Trim
                    lblEnrCardNo.Text = dr("lblEnrCardNo").ToString.Trim
                    lblEnrNumber.Text = dr("lblEnrNumber").ToString.Trim
                    lblFingerprintDeviceBatch.Text = dr("lblFingerprintDevice").ToString.Trim
                    btSetEnrollData.Text = dr("btSetEnrollData").ToString.Trim
                    btDeleteEnrollData.Text = dr("btDeleteEnrollData").ToString.Trim
                    btSetAllEnrollData.Text = dr("btSetAllEnrollData").ToString.Trim
                    btDeleteAllEnrollData.Text = dr("btDeleteAllEnrollData").ToString.Trim
                ElseIf dtLanguage.TableName = "CardHolderFormMessage" Then
                    msg1702 = dr("msg1702").ToString.Trim
                    msg1703 = dr("msg1703").ToString.Trim
                    msg8011 = dr("msg8011").ToString.Trim
                    msg8012 = dr("msg8012").ToString.Trim
                ElseIf dtLanguage.TableName = "CommonItem" Then
                    itmAll = dr("All").ToString.Trim
                ElseIf dtLanguage.TableName = "SetupFormItem" Then
                    itm2021 = dr("itm2021").ToString.Trim
                End If
            Next
        Next
    End Sub

    ''' <summary>Shows the holder's UC fingerprint row.</summary>
    Public Sub LoadFingerprintData(ByVal paPersonID As String)
        ' OLE DB binds the ? by position, so the parameter name is only a label; when the holder
        ' has no UC row the text boxes keep whatever they showed before.
        Dim cmd As New OleDbCommand("SELECT PersonID, IDRF, EnrollNo FROM Data_Person_Fingerprint_UC WHERE PersonID = ?", DatabaseHelper.gDatabaseConnection)
        cmd.Parameters.AddWithValue("@PersonID", paPersonID)
        Using dr As OleDbDataReader = cmd.ExecuteReader()
            If dr.Read() Then
                tbEmployeeID.Text = dr("PersonID").ToString
                ' The name comes from Data_Person, not from the fingerprint row.
                tbName.Text = CommonFunctions.getFieldValue("PersonLastName", "Data_Person", "PersonID", paPersonID)
                tbCardNo.Text = dr("IDRF").ToString
                tbEnrollNumber.Text = dr("EnrollNo").ToString
            End If
        End Using
    End Sub

    ''' <summary>A holder without a UC fingerprint row gets one, with no fingerprint yet; a holder with one keeps it.</summary>
    Public Sub SaveDefaultCardHolderFingerData(ByVal paPersonID As String, ByVal paEnrollNo As String, ByVal paIDRF As String, ByVal paPassword As String)
        ' Any non-empty PersonID from the lookup means a row exists, so calling again for the same
        ' holder inserts no second row.
        If CommonFunctions.getFieldValue("PersonID", "Data_Person_Fingerprint_UC", "PersonID", paPersonID) <> "" Then Exit Sub
        Dim cmd As New OleDbCommand("INSERT INTO Data_Person_Fingerprint_UC (PersonID, IDRF, EnrollNo, Password, FingerprintUse, FingerprintTemplate) VALUES (?, ?, ?, ?, 0, N'')", DatabaseHelper.gDatabaseConnection)
        cmd.Parameters.AddWithValue("@PersonID", paPersonID)
        cmd.Parameters.AddWithValue("@IDRF", paIDRF)
        cmd.Parameters.AddWithValue("@EnrollNo", paEnrollNo)
        cmd.Parameters.AddWithValue("@Password", paPassword)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>The next enroll number: one above the highest stored.</summary>
    Public Function GetEnrollMaxID() As String
        Dim cmd As New OleDbCommand("SELECT MAX(EnrollNo) FROM Data_Person_Fingerprint_UC", DatabaseHelper.gDatabaseConnection)
        Dim n As Long = 0
        ' MAX over an empty table gives NULL, which Convert.ToString turns into an empty string;
        ' TryParse then fails and n is 0, so the first number is 1, and a highest stored 57 gives
        ' "58".
        Long.TryParse(Convert.ToString(cmd.ExecuteScalar()), n)
        Return CStr(n + 1)
    End Function

    ''' <summary>
    ''' Queues the holder's registration (REG: ID, enroll number, card) on each UC terminal one of the card's access
    ''' rights covers, or only on the one named unless paFingerprintDevice is itmAll; False when none is.
    ''' </summary>
    Public Function SetEnrollData(ByVal paEmpID As String, ByVal paCardNo As String, ByVal paEnrollNumber As String, ByVal paFingerprintDevice As String, ByVal paMode As Integer) As Boolean
        ' The terminals the holder can use: fingerprint readers joined on SystemWorkID, DeviceID
        ' and ReaderID to access-right details whose right sits in any of the card's ten slots for
        ' that PersonID and IDRF; empty right IDs are excluded and DISTINCT gives one row per
        ' FingerprintDeviceID even when several rights or readers lead to it.
        Dim cmd As New OleDbCommand("SELECT DISTINCT f.FingerprintDeviceID FROM System_Device_Reader_Fingerprint f" &
            " INNER JOIN Data_AccessRight_Detail d ON f.SystemWorkID = d.SystemWorkID AND f.DeviceID = d.DeviceID AND f.ReaderID = d.ReaderID" &
            " INNER JOIN Data_Person_Cardholder c ON d.AccessRightID IN (c.IDAccessRightID1, c.IDAccessRightID2, c.IDAccessRightID3, c.IDAccessRightID4, c.IDAccessRightID5," &
            " c.IDAccessRightID6, c.IDAccessRightID7, c.IDAccessRightID8, c.IDAccessRightID9, c.IDAccessRightID10)" &
            " WHERE f.ReaderEnable = N'1' AND f.FingerprintModel = ? AND (? = ? OR f.ReaderName = ?) AND c.PersonID = ? AND c.IDRF = ? AND d.AccessRightID <> N''", DatabaseHelper.gDatabaseConnection)
        ' Values must follow the order of the ? marks: model, then device and itmAll for the '? =
        ' ?' test, device again for ReaderName, then PersonID and card; for example 'Gate 2' makes
        ' 'Gate 2' = itmAll false, so only the reader named 'Gate 2' qualifies.
        For Each value As String In {itm2021, paFingerprintDevice, itmAll, paFingerprintDevice, paEmpID, paCardNo}
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, value)
        Next
        Dim terminals As New DataTable
        Call New OleDbDataAdapter(cmd).Fill(terminals)
        For Each dr As DataRow In terminals.Rows
            QueueCommand(dr("FingerprintDeviceID").ToString, "REG", paEmpID, paEnrollNumber, paCardNo)
        Next
        ' True only when at least one packet was queued, which the Set button uses to decide
        ' whether to open the status window.
        Return terminals.Rows.Count > 0
    End Function

    ''' <summary>Queues the holder's deletion (UREG: ID, enroll number, card) on every UC terminal.</summary>
    Public Function DeleteEnrollData(ByVal paEnrollNumber As String, ByVal paEmpID As String, ByVal paEmpName As String, ByVal paCardNo As String) As Boolean
        ' Uses every enabled terminal of the model rather than the ones the holder's rights reach,
        ' so the holder is removed wherever a registration might exist; the result is True even
        ' when no terminal is found.
        For Each dr As DataRow In Readers(itmAll).Rows
            QueueCommand(dr("FingerprintDeviceID").ToString, "UREG", paEmpID, paEnrollNumber, paCardNo)
        Next
        Return True
    End Function

    ''' <summary>Queues the registration of each searched holder that has a UC fingerprint row, on the batch terminal.</summary>
    Public Function SetAllEnrollData() As Boolean
        ' Each UC row of each returned holder triggers its own SetEnrollData call against the
        ' reader chosen in the batch combo, so a holder without a UC row queues nothing and one
        ' whose rights miss that terminal is dropped by the join; True is returned whatever each
        ' call gave.
        Dim holders As DataTable = DatabaseHelper.cmdGetDataTable(mBatchCardHolderSQL)
        For Each holder As DataRow In holders.Rows
            Dim cmd As New OleDbCommand("SELECT IDRF, EnrollNo FROM Data_Person_Fingerprint_UC WHERE PersonID = ?", DatabaseHelper.gDatabaseConnection)
            cmd.Parameters.AddWithValue("@PersonID", holder("PersonID").ToString)
            Using dr As OleDbDataReader = cmd.ExecuteReader()
                Do While dr.Read()
                    SetEnrollData(holder("PersonID").ToString, dr("IDRF").ToString, dr("EnrollNo").ToString, cbeFingerprintDeviceBatch.Text, 1)
                Loop
            End Using
        Next
        Return True
    End Function

    ''' <summary>Queues the clearing (URGA) of the batch terminal, or of every UC terminal.</summary>
    Public Function DeleteAllEnrollData() As Boolean
        ' With itmAll in the combo every enabled terminal is cleared, otherwise only the one whose
        ' name matches; URGA carries no holder data, hence the three empty fields.
        For Each dr As DataRow In Readers(cbeFingerprintDeviceBatch.Text).Rows
            QueueCommand(dr("FingerprintDeviceID").ToString, "URGA", "", "", "")
        Next
        Return True
    End Function

    ' The enabled UC terminals, or the one named.
    Private Function Readers(ByVal paDevice As String) As DataTable
        ' The '? = ?' test is true only when the argument equals itmAll, which switches off the
        ' ReaderName filter; sorting by FingerprintDeviceID makes the callers queue packets in
        ' terminal order.
        Dim cmd As New OleDbCommand("SELECT ReaderName, FingerprintDeviceID FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND FingerprintModel = ? AND (? = ? OR ReaderName = ?) ORDER BY FingerprintDeviceID", DatabaseHelper.gDatabaseConnection)
        For Each value As String In {itm2021, paDevice, itmAll, paDevice}
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, value)
        Next
        Dim dt As New DataTable
        Call New OleDbDataAdapter(cmd).Fill(dt)
        Return dt
    End Function

    ' One command for a terminal, from this PC, waiting (SW); this PC's control row is set to RSTART.
    Private Sub QueueCommand(ByVal paTerminalID As String, ByVal paCommand As String, ByVal paData1 As String, ByVal paData2 As String, ByVal paData3 As String)
        ' The local address keys both the packet and the control row, and ShowStatus passes the
        ' same address to the status window, so all three must agree.
        Dim strSenderIP As String = CommonFunctions.getLocalIPAddress
        Dim cmd As New OleDbCommand("INSERT INTO Comm_Send_Packet_Fingerprint_UC (SenderIPAddress, TerminalID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketStatus) VALUES (?, ?, ?, ?, ?, ?, N'SW')", DatabaseHelper.gDatabaseConnection)
        For Each value As String In {strSenderIP, paTerminalID, paCommand, paData1, paData2, paData3}
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, value)
        Next
        cmd.ExecuteNonQuery()
        ' Update first and insert only when no row was affected, so each sender keeps a single
        ' control row and every queued packet leaves it at RSTART; the reused command keeps its
        ' one address parameter for the insert's single ?.
        cmd = New OleDbCommand("UPDATE Comm_Control_Fingerprint_UC SET CommCommand = N'RSTART' WHERE SenderIPAddress = ?", DatabaseHelper.gDatabaseConnection)
        cmd.Parameters.AddWithValue("@SenderIPAddress", strSenderIP)
        If cmd.ExecuteNonQuery() = 0 Then
            cmd.CommandText = "INSERT INTO Comm_Control_Fingerprint_UC (SenderIPAddress, CommCommand) VALUES (?, N'RSTART')"
            cmd.ExecuteNonQuery()
        End If
    End Sub

    Private Sub btSetEnrollData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSetEnrollData.Click
        ' itmAll here means every terminal the holder's rights reach, not the batch combo's
        ' choice.
        If SetEnrollData(tbEmployeeID.Text, tbCardNo.Text, tbEnrollNumber.Text, itmAll, 1) Then ShowStatus()
    End Sub

    Private Sub btDeleteEnrollData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDeleteEnrollData.Click
        If DeleteEnrollData(tbEnrollNumber.Text, tbEmployeeID.Text, tbName.Text, tbCardNo.Text) Then ShowStatus()
    End Sub

    Private Sub btSetAllEnrollData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSetAllEnrollData.Click
        ' AndAlso skips the queuing entirely on a No answer, and the confirmation shows only after
        ' SetAllEnrollData returns True.
        If MsgBox(msg8012, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.Yes AndAlso SetAllEnrollData() Then
            MsgBox(msg1702, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub btDeleteAllEnrollData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btDeleteAllEnrollData.Click
        ' The same confirm-then-queue pattern, clearing whatever the batch combo names.
        If MsgBox(msg8011, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.Yes AndAlso DeleteAllEnrollData() Then
            MsgBox(msg1703, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub ShowStatus()
        ' Opened without blocking, with this PC's address, the same one QueueCommand wrote into
        ' the packets, and with the localized title as its caption.
        Dim frmCommStatus As New CommunicationStatus_Fingerprint_UC
        frmCommStatus.gSenderIPAddress = CommonFunctions.getLocalIPAddress
        frmCommStatus.gCommunicationType = "FINGERPRINT"
        frmCommStatus.gCommunicationTypeName = lbFGREnrollmentTitle.Text
        frmCommStatus.Show()
    End Sub

    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lkExit.Click
        Me.Close()
    End Sub
End Class
