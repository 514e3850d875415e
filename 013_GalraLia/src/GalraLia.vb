Imports UCSAPICOMLib
Imports System.IO
Imports CyteTecon

Partial Public Class GalraLia
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Holds one entry per connected terminal in the form "Terminal : id : ip"; the connect and
    ''' disconnect handlers read the id back out of the second colon-separated part, so that layout
    ''' must be kept.
    ''' </summary>
    Friend WithEvents lbxTerminals As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lcgConnTerminals As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Connect and disconnect events are logged here, apart from lbxMessage, which takes every
    ''' other event; RemoveMessage caps both lists.
    ''' </summary>
    Friend WithEvents lbxConnMessage As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' When checked, EventTerminalStatus returns before logging anything, so status events leave no
    ''' trace in lbxMessage.
    ''' </summary>
    Friend WithEvents chkHideTerminalStatus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem

    ' Closing hides the server to the tray unless mExit is set.
    Private mExit As Boolean
    ' Where the face data a terminal sends with a user is written.
    Private fileFaceData As String = Application.StartupPath & "/FaceData.dat"

#Region "Background threads..."

#End Region

#Region "Mouse clicking events"

    ''' <summary>
    ''' With mExit false the close is cancelled and the form only hides, so the terminal server and
    ''' the database connection stay up behind the tray icon; with mExit true both are shut down.
    ''' </summary>
    Private Sub GalraLia_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If mExit = False Then
            NotifyIcon.Visible = True
            NotifyIcon.BalloonTipText = "Access Control System - Fingerprint Communication Server (UC)"
            NotifyIcon.BalloonTipTitle = "VantagePoint"
            NotifyIcon.ShowBalloonTip(2000)
            Me.Hide()
            ' Cancelling the event is what stops the form from closing; without it the hide above
            ' would be followed by a real close.
            e.Cancel = True
        Else
            ' The database is disconnected before the terminal server is stopped.
            DatabaseHelper.DisconnectDatabase()
            ucsAPI.ServerStop()
            Me.Close()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Shows the full text of any exception that reaches the UI thread's message loop, stack trace
    ''' included, instead of letting it end the application.
    ''' </summary>
    Private Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        MessageBox.Show(e.Exception.ToString())
    End Sub

    ' The start: the settings and the database of Setup.xml, then the terminals' server and the fingerprint SDK.
    Private Sub GalraLia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registered before anything else in Load, so the handler is in place for the rest of the
        ' form's life.
        AddHandler Application.ThreadException, AddressOf Application_ThreadException
        ' Setup.xml is read first so that Common's database values are already set when
        ' ConnectDatabase runs.
        LoadSetupXml()
        DatabaseHelper.ConnectDatabase()

        ' Assigning a new instance to this field is what attaches every Handles ucsAPI.* handler
        ' in this class; until this line no terminal event reaches the form.
        ucsAPI = New UCSAPICOMLib.UCSAPI
        ' These sub-objects are fetched once and kept in fields; the event handlers read user data
        ' and send authentication results through them rather than through ucsAPI.
        serveruserData = ucsAPI.ServerUserData
        terminalUserData = ucsAPI.TerminalUserData
        serverAuthentication = ucsAPI.ServerAuthentication

        ' The fingerprint SDK is set up the same way: this assignment wires the ucBioBSP event
        ' handlers, and fpData, fastSearch and matching are the parts the verify handlers use.
        ucBioBSP = New UCBioBSPCOMLib.UCBioBSP
        fpData = ucBioBSP.FPData
        device = ucBioBSP.Device
        extraction = ucBioBSP.Extraction
        fastSearch = ucBioBSP.FastSearch
        matching = ucBioBSP.Matching
    End Sub

    ''' <summary>
    ''' Builds the path to the named language file in the startup folder and reads it into a
    ''' DataSet, the same way LoadSetupXml reads Setup.xml.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)

        Dim sNodeDocPath As String = ""
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim j As Integer = 0

        sNodeDocPath = Application.StartupPath & "/" & strLanguageFile

        ds = XmlHelper.ReadXMLFile(sNodeDocPath)

        Cursor.Current = Cursors.WaitCursor

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Walks every table of Setup.xml and acts on three of them by name (language, database and
    ''' skinname); any other table is ignored. Values are read by column position, so the column
    ''' order inside each table matters.
    ''' </summary>
    Private Sub LoadSetupXml()

        Dim sNodeDocPath As String = ""
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim skinname As String
        Dim testingPassword As String

        sNodeDocPath = Application.StartupPath & "/Setup.xml"

        ds = XmlHelper.ReadXMLFile(sNodeDocPath)

        Cursor.Current = Cursors.WaitCursor

        'Get Language
        For Each dt In ds.Tables
            ' Every row of a matching table is applied in turn, so if a table holds several rows
            ' the values of the last row are the ones left in Common.
            For Each row As DataRow In dt.Rows
                If dt.TableName = "language" Then
                    ' Column 0 holds the language file name; it is loaded first and then kept in
                    ' Common.gLanguage.
                    LoadLanguageXml(row(0).ToString)
                    Common.gLanguage = row(0).ToString
                ElseIf dt.TableName = "database" Then
                    ' Columns 0 to 3 hold server, database name, login ID and password, each
                    ' trimmed of surrounding spaces.
                    Common.gDatabaseServer = row(0).ToString.Trim
                    Common.gDatabaseName = row(1).ToString.Trim
                    Common.gDatabaseLoginID = row(2).ToString.Trim
                    Common.gDatabaseLoginPassword = row(3).ToString.Trim

                    ' The stored password is decrypted and checked for the "Encrypted" prefix; if
                    ' present, the nine prefix characters are cut off, so a decrypted
                    ' "Encryptedabc" becomes "abc". Without the prefix the value from Setup.xml is
                    ' kept as it was read.
                    testingPassword = Common.DecryptString(Common.gDatabaseLoginPassword)
                    If Mid(testingPassword, 1, 9) = "Encrypted" Then
                        Common.gDatabaseLoginPassword = Mid(testingPassword, 10, Len(testingPassword) - 9)
                    End If

                ElseIf dt.TableName = "skinname" Then

                    skinname = row(0).ToString.Trim
                    ' Maps the skin name shown in the settings to a DevExpress skin name; the
                    ' comparison is exact and case-sensitive.
                    Select Case skinname

                        Case "Dark(Blue)"
                            Common.gSkinName = "Sharp Plus"

                        Case "Dark(Grey)"
                            Common.gSkinName = "DevExpress Dark Style"

                        Case "White & Light Blue"
                            Common.gSkinName = "DevExpress Style"

                        Case "Black"
                            Common.gSkinName = "Darkroom"

                        Case "Light(Blue)"
                            Common.gSkinName = "Foggy"

                        Case "White & Grey"
                            Common.gSkinName = "Office 2010 Black"

                        ' Any unknown or empty setting falls back to the same skin as
                        ' "Dark(Grey)".
                        Case Else
                            Common.gSkinName = "DevExpress Dark Style"

                    End Select

                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' Keeps each of the three lists short by removing the oldest entries from the top once a list
    ''' passes 200. The loop bound is computed once at loop start, so with 205 entries i runs 0 to
    ''' 5, six items are removed and 199 remain.
    ''' </summary>
    Private Sub RemoveMessage()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' Terminals Listbox
        If (lbxTerminals.Items.Count > 200) Then
            For i = 0 To lbxTerminals.Items.Count - 200
                lbxTerminals.Items.RemoveAt(0)
            Next i
        End If

        ' Connection Message
        If (lbxConnMessage.Items.Count > 200) Then

            For j = 0 To lbxConnMessage.Items.Count - 200
                lbxConnMessage.Items.RemoveAt(0)
            Next j
        End If
        ' Selecting the last item keeps the newest message in view; lbxTerminals gets no
        ' selection.
        lbxConnMessage.SelectedIndex = lbxConnMessage.Items.Count - 1

        ' User Information
        If (lbxMessage.Items.Count > 200) Then

            For k = 0 To lbxMessage.Items.Count - 200
                Me.lbxMessage.Items.RemoveAt(0)
            Next
        End If
        ' Tag the latest message
        lbxMessage.SelectedIndex = lbxMessage.Items.Count - 1

    End Sub

    ''' <summary>
    ''' Puts a fresh UserInfo in Info and returns the terminal ID recorded by the most recent
    ''' connect event; on failure the error is logged and rethrown, so the caller still sees it.
    ''' </summary>
    Private Function AddUserToTerminal() As Integer
        Try

            Info = New UserInfo
            Return terminalID

        Catch ex As Exception
            lbxMessage.Items.Add(String.Format("Error! Error Message: {0}", ex.Message))
            RemoveMessage()
            Throw
        End Try
    End Function

    Private Function ConvertToHex(ByVal result As UInteger) As String
        Dim hexString As String
        Dim strResult As String = ""

        hexString = String.Format("{0:X}", result)
        If (6 > hexString.Length) Then
            Dim strLen As Integer
            For strLen = result.ToString().Length To 5
                strResult = strResult + "0"
            Next strLen
            strResult = strResult + result.ToString()
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' Empties only the user-information list; lbxTerminals and lbxConnMessage keep their entries.
    ''' </summary>
    Private Sub clearCToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.lbxMessage.Items.Clear()
    End Sub

    ''' <summary>
    ''' Logs the connection, records the terminal as the current one and adds it to lbxTerminals
    ''' unless an entry with the same ID is already there.
    ''' </summary>
    Private Sub ucsAPI_EventTerminalConnected(ByVal connectedTerminalID As Integer, ByVal TerminalIP As String) Handles ucsAPI.EventTerminalConnected
        lbxConnMessage.Items.Add("<-- Event Terminal Connected")
        lbxConnMessage.Items.Add(String.Format("   + Terminal ID: {0}", connectedTerminalID))
        lbxConnMessage.Items.Add(String.Format("   + Terminal IP: {0}", TerminalIP))
        lbxConnMessage.Items.Add(String.Format("   + Error Code: {0}", ucsAPI.ErrorCode))
        lbxConnMessage.SelectedIndex = lbxConnMessage.Items.Count - 1

        ' Kept in terminalID, which AddUserToTerminal returns, and shown in txtTerminalID; each
        ' new connection replaces the previous value.
        terminalID = Convert.ToString(connectedTerminalID)
        txtTerminalID.Text = terminalID


        Try
            Dim terminalSelected() As String
            Dim isTerminalSelected As Boolean
            Dim i As Integer
            For i = 0 To lbxTerminals.Items.Count - 1
                ' Splitting "Terminal : 5 : <ip>" on ":" gives "Terminal ", " 5 " and the IP part,
                ' so element 1 trimmed is "5".
                terminalSelected = lbxTerminals.Items(i).ToString().Split(New Char() {":"})

                ' A terminal that reconnects is found here and not added a second time, so the
                ' list holds one entry per ID.
                If Trim(terminalSelected(1)) = connectedTerminalID Then
                    isTerminalSelected = True
                End If
            Next

            If Not isTerminalSelected Then
                lbxTerminals.Items.Add("Terminal : " & connectedTerminalID & " : " & TerminalIP)
                ' The list is re-sorted after each addition so entries stay in ascending order.
                lbxTerminals.SortOrder = SortOrder.Ascending
            End If
        Catch
        End Try

        RemoveMessage()
    End Sub

    ''' <summary>
    ''' Logs the disconnection and removes from lbxTerminals each entry whose ID part matches the
    ''' disconnected terminal.
    ''' </summary>
    Private Sub ucsAPI_EventTerminalDisconnected(ByVal TerminalID As Integer) Handles ucsAPI.EventTerminalDisconnected
        lbxConnMessage.Items.Add("<-- Complete Terminal Disconnected")
        lbxConnMessage.Items.Add(String.Format("   + Terminal ID: {0}", TerminalID))
        lbxConnMessage.Items.Add(String.Format("   + Error Code: {0}", ucsAPI.ErrorCode))
        lbxConnMessage.SelectedIndex = lbxConnMessage.Items.Count - 1

        Try
            Dim i As Integer
            Dim terminalSelected() As String
            Dim terminalValue As String

            For i = 0 To lbxTerminals.Items.Count - 1
                terminalSelected = lbxTerminals.Items(i).ToString().Split(New Char() {":"})
                terminalValue = Trim(terminalSelected(1))

                If (terminalValue = TerminalID) Then
                    lbxTerminals.Items.RemoveAt(i)
                    lbxTerminals.SortOrder = SortOrder.Ascending
                End If
            Next i
        Catch
        End Try

        RemoveMessage()
    End Sub

    Private Sub ucBioBSP_OnEnrollEvent(ByVal EventID As Integer) Handles ucBioBSP.OnEnrollEvent
        lbxMessage.Items.Add(String.Format("<-- Bio Enroll: Event ID({0})", EventID))
        lbxMessage.Items.Add(String.Format("   + Event ID: {0}", EventID))
        RemoveMessage()
    End Sub

    ' Do nothing
    Private Sub ucBioBSP_OnCaptureEvent(ByVal Quality As Integer) Handles ucBioBSP.OnCaptureEvent
    End Sub

    Private Sub ucsAPI_EventTerminalStatus(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal TerminalStatus As Integer, ByVal DoorStatus As Integer, ByVal CoverStatus As Integer) Handles ucsAPI.EventTerminalStatus
        ' Checked converts to 1 or 0, so a checked box ends the handler at once and RemoveMessage
        ' is not called.
        Dim isHide As Integer = Convert.ToInt32(chkHideTerminalStatus.Checked)

        If isHide = 1 Then
            Return
        End If

        lbxMessage.Items.Add("<-- EventTerminal Status")
        lbxMessage.Items.Add(String.Format("   + ClientID: {0}", ClientID))
        lbxMessage.Items.Add(String.Format("   + TerminalID: {0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   + Terminal Status: {0}", TerminalStatus))
        lbxMessage.Items.Add(String.Format("   + Door Status: {0}", DoorStatus))
        lbxMessage.Items.Add(String.Format("   + Cover Status: {0}", CoverStatus))

        RemoveMessage()
    End Sub

#Region "Get User Info List/ Data"

    ''' <summary>
    ''' Raised once for each user as a terminal lists its users; CurrentIndex and TotalNumber show
    ''' how far the listing has got, e.g. "Progress: 3/10".
    ''' </summary>
    Private Sub ucsAPI_EventGetUserInfoList(ByVal ClientID As Integer, ByVal TerminalID As Integer) Handles ucsAPI.EventGetUserInfoList
        lbxMessage.Items.Add("<-- Event Get User Info List")
        lbxMessage.Items.Add(String.Format("   + Client ID: {0}", ClientID))
        lbxMessage.Items.Add(String.Format("   + Terminal ID: {0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   + Error Code: {0}", ucsAPI.ErrorCode))
        lbxMessage.Items.Add(String.Format("   + User ID: {0}", terminalUserData.UserID))
        lbxMessage.Items.Add(String.Format("   + Admin: {0}", terminalUserData.IsAdmin))
        lbxMessage.Items.Add(String.Format("   + Auth Type: {0}", terminalUserData.AuthType))
        lbxMessage.Items.Add(String.Format("   + Progress: {0}/{1}", terminalUserData.CurrentIndex, terminalUserData.TotalNumber))
        RemoveMessage()
    End Sub

    ''' <summary>
    ''' Reads the user just delivered in terminalUserData: it walks the finger samples, logs the
    ''' user's details and card numbers, and when the user has face data writes it to fileFaceData.
    ''' </summary>
    Private Sub ucsAPI_EventGetUserData(ByVal ClientID As Integer, ByVal TerminalID As Integer) Handles ucsAPI.EventGetUserData

        Dim fingerData As Byte() = Nothing
        Dim secondFingerData As Byte() = Nothing

        Dim i As Integer
        Dim faceNumber As Integer
        Dim fingerNumber As Long = terminalUserData.TotalFingerCount
        i = 0

        Dim fingerSize As Long
        Dim fileSize As Long
        Dim fingerIndex As Integer
        Dim faceData As Byte()
        Dim writer As BinaryWriter
        Dim fs As FileStream

        ' For each position i, get_FingerID gives the finger ID, which then selects that finger's
        ' two samples, index 0 and index 1, and their lengths.
        While i < fingerNumber
            fingerIndex = terminalUserData.get_FingerID(i)
            fingerSize = terminalUserData.get_FPSampleDataLength(fingerIndex, 0)
            fingerData = terminalUserData.get_FPSampleData(fingerIndex, 0)

            fileSize = terminalUserData.get_FPSampleDataLength(fingerIndex, 1)
            secondFingerData = terminalUserData.get_FPSampleData(fingerIndex, 1)
            i += 1
        End While

        lbxMessage.Items.Add("<-- Event Get User Data")
        lbxMessage.Items.Add(String.Format("   + Client ID: {0}", ClientID))
        lbxMessage.Items.Add(String.Format("   + Terminal ID: {0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   + Error Code: {0}", ucsAPI.ErrorCode))
        lbxMessage.Items.Add(String.Format("   + User ID: {0}", terminalUserData.UserID))
        lbxMessage.Items.Add(String.Format("   + Admin: {0}", terminalUserData.IsAdmin))
        lbxMessage.Items.Add(String.Format("   + Access Group: {0}", terminalUserData.AccessGroup))
        lbxMessage.Items.Add(String.Format("   + Access Date Type: {0}", terminalUserData.AccessDateType))
        lbxMessage.Items.Add(String.Format("   + Access Date: {0}~{1}", terminalUserData.StartAccessDate, terminalUserData.EndAccessDate))
        lbxMessage.Items.Add(String.Format("   + Auth Type: {0}", terminalUserData.AuthType))
        ' The password is always shown masked; no password value is read from terminalUserData.
        lbxMessage.Items.Add(String.Format("   + Password: {0}", "****"))

        i = 0
        ' One RFID line is logged per card, for indexes 0 to CardNumber - 1.
        While i < terminalUserData.CardNumber
            Me.lbxMessage.Items.Add(String.Format("   + RFID: {0}", terminalUserData.get_RFID(i)))
            i += 1
        End While

        lbxMessage.Items.Add(String.Format("   + Total Finger Count: {0}", fingerNumber))
        faceNumber = terminalUserData.FaceNumber
        ' The face file is written only when the user has at least one face; otherwise any earlier
        ' file is left as it is.
        If faceNumber > 0 Then
            faceData = terminalUserData.FaceData
            lbxMessage.Items.Add(String.Format("   + Face Data(Number, Data Length): {0}, {1}", faceNumber, faceData.Length))
            ' FileMode.Create overwrites the file, so it only ever holds the last user received
            ' with faces. The layout is a 4-byte integer face count followed by the raw bytes,
            ' e.g. 2 faces with 1000 bytes give a 1004-byte file.
            fs = New FileStream(fileFaceData, FileMode.Create, FileAccess.Write)
            writer = New BinaryWriter(fs)

            writer.Write(faceNumber)
            writer.Write(faceData)

            fs.Close()
        End If

        RemoveMessage()

    End Sub


    ''' <summary>
    ''' Logs the admin and user totals a terminal reports, both on two combined lines.
    ''' </summary>
    Private Sub ucsAPI_EventGetUserCount(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal AdminCount As Integer, ByVal UserCount As Integer) Handles ucsAPI.EventGetUserCount
        lbxMessage.Items.Add("<-- Event Get User Count")
        lbxMessage.Items.Add(String.Format("   + CID, TID: {0}, {1}", ClientID, TerminalID))
        lbxMessage.Items.Add(String.Format("   + Admin, User: {0}, {1}", AdminCount, UserCount))
        RemoveMessage()
    End Sub

#End Region

    Private Sub ucsAPI_EventFingerImageData(ByVal TerminalID As Integer) Handles ucsAPI.EventFingerImageData
        lbxMessage.Items.Add("<-- Event Finger Image Data")
        lbxMessage.Items.Add(String.Format("   + Terminal ID: {0}", TerminalID))
        RemoveMessage()
    End Sub

#Region "Delete/Add User"

    ''' <summary>
    ''' This handler and the two below only log the outcome of a delete or add on a terminal; the
    ''' result is read from ucsAPI.ErrorCode at the time the event arrives.
    ''' </summary>
    Private Sub ucsAPI_EventDeleteUser(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer) Handles ucsAPI.EventDeleteUser
        lbxMessage.Items.Add("<-- Event Delete User")
        lbxMessage.Items.Add(String.Format("   + Client ID: {0}", ClientID))
        lbxMessage.Items.Add(String.Format("   + Terminal ID: {0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   + User ID: {0}", UserID))
        lbxMessage.Items.Add(String.Format("   + Error Code: {0}", ucsAPI.ErrorCode))
        RemoveMessage()
    End Sub

    Private Sub ucsAPI_EventDeleteAllUser(ByVal ClientID As Integer, ByVal TerminalID As Integer) Handles ucsAPI.EventDeleteAllUser
        lbxMessage.Items.Add("<-- Event Delete All User")
        lbxMessage.Items.Add(String.Format("   + Client ID: {0}", ClientID))
        lbxMessage.Items.Add(String.Format("   + Terminal ID: {0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   + Error Code: {0}", ucsAPI.ErrorCode))
        RemoveMessage()
    End Sub

    Private Sub ucsAPI_EventAddUser(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer) Handles ucsAPI.EventAddUser
        lbxMessage.Items.Add("<-- Event Add User")
        lbxMessage.Items.Add(String.Format("   + Client ID: {0}", ClientID))
        lbxMessage.Items.Add(String.Format("   + Terminal ID: {0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   + User ID: {0}", UserID))
        lbxMessage.Items.Add(String.Format("   + Error Code: {0}", ucsAPI.ErrorCode))
        RemoveMessage()
    End Sub

#End Region

#Region "Verify Card"

    ''' <summary>
    ''' Logs a card verification request along with the DeviceID held by serverAuthentication at
    ''' that moment.
    ''' </summary>
    Private Sub ucsAPI_EventVerifyCard(ByVal TerminalID As Integer, ByVal AuthMode As Integer, ByVal AntipassbackLevel As Integer, ByVal TextRFID As String) Handles ucsAPI.EventVerifyCard
        Dim deviceID As Integer = serverAuthentication.DeviceID
        Dim isAndOperation As Integer = Convert.ToInt32(chkAndOperation.Checked)
        Dim hasCard As Integer
        Dim hasCardID As Integer = Convert.ToInt32(chkCardID.Checked)
        Dim hasCard2 As Integer = Convert.ToInt32(chkCard.Checked)
        Dim hasPassword As Integer = Convert.ToInt32(chkPassword.Checked)
        Dim hasFPCard As Integer = Convert.ToInt32(chkFPCard.Checked)
        Dim hasFingerprint As Integer = Convert.ToInt32(chkFingerprint.Checked)

        ' hasCard is 1 when either card checkbox is ticked, e.g. card ID ticked and card unticked
        ' still gives 1.
        If (hasCard2 = 1 OrElse hasCardID = 1) Then
            hasCard = 1
        Else
            hasCard = 0
        End If

        ' Timestamps use a 24-hour, sortable layout such as "2000-01-31 13:05:09".
        Dim valueCreateTime As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")

        lbxMessage.Items.Add("<--EventVerifyCard")
        lbxMessage.Items.Add(String.Format("   +ErrorCode:{0}", ucsAPI.ErrorCode))
        lbxMessage.Items.Add(String.Format("   +TerminalID:{0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   +DeviceID :{0}", deviceID))
        lbxMessage.Items.Add(String.Format("   +AuthMode:{0}", AuthMode))
        lbxMessage.Items.Add(String.Format("   +Antipassback Level:{0}", AntipassbackLevel))
        lbxMessage.Items.Add(String.Format("   +TextRFID:{0}", TextRFID))
    End Sub
#End Region

#Region "Verify Fingerprint (1 to N)"

    ''' <summary>
    ''' Identifies the finger a terminal sent against the server's fingerprint search set and sends
    ''' the outcome back to the terminal, using the checkboxes both as the gate and as the
    ''' authentication type.
    ''' </summary>
    Private Sub ucsAPI_EventVerifyFinger1toN(ByVal TerminalID As Integer, ByVal AuthMode As Integer, ByVal InputIDLength As Integer, ByVal SecurityLevel As Integer, ByVal AntipassbackLevel As Integer, ByVal FingerData As Object) Handles ucsAPI.EventVerifyFinger1toN

        lbxMessage.Items.Add("<--EventVerifyFinger1toN")

        Dim returnResult As Integer
        Dim isAndOperation As Integer = Convert.ToInt32(chkAndOperation.Checked)
        Dim hasCard As Integer
        Dim hasCardID As Integer = Convert.ToInt32(chkCardID.Checked)
        Dim hasCard2 As Integer = Convert.ToInt32(chkCard.Checked)
        Dim hasPassword As Integer = Convert.ToInt32(chkPassword.Checked)
        Dim hasFPCard As Integer = Convert.ToInt32(chkFPCard.Checked)
        Dim hasFingerprint As Integer = Convert.ToInt32(chkFingerprint.Checked)

        ' The rejection code is the default and is kept unless identification succeeds below.
        returnResult = &H302

        ' The fingerprint checkbox decides whether any matching is tried; unticked, the terminal
        ' gets hasCard 0 and &H302.
        If (hasFingerprint = 1) Then
            hasCard = 1
        Else
            hasCard = 0
        End If

        Dim valueCreateTime As String

        '' Step 1: Check Fingerprint
        If (hasCard = 1) Then
            ' The raw finger data is imported into fpData, and its TextFIR text form is what
            ' IdentifyUser searches with; success is judged by ucBioBSP.ErrorCode being 0, not by
            ' a returned value.
            fpData.Import(1, 1, 2, 400, 400, FingerData, Nothing)
            Dim inputFir As String = fpData.TextFIR
            fastSearch.IdentifyUser(inputFir, 5)

            If (ucBioBSP.ErrorCode = 0) Then
                hasCard = 1
                returnResult = 0
            Else
                hasCard = 0
                returnResult = &H302
            End If

        End If

        lbxMessage.Items.Add(String.Format("   +ErrorCode:{0}", ucsAPI.ErrorCode))
        lbxMessage.Items.Add(String.Format("   +TerminalID:{0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   +AuthMode:{0}", AuthMode))
        lbxMessage.Items.Add(String.Format("   +InputID Length:{0}", InputIDLength))
        lbxMessage.Items.Add(String.Format("   +Security Level:{0}", SecurityLevel))
        lbxMessage.Items.Add(String.Format("   +Antipassback Level:{0}", AntipassbackLevel))
        lbxMessage.Items.Add(String.Format("   +FingerData:{0}", FingerData))

        valueCreateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")

        ' The six checkbox flags are passed in this order: AND operation, fingerprint, FP card,
        ' password, card, card ID; this call comes before the result is sent.
        serverAuthentication.SetAuthType(isAndOperation, hasFingerprint, hasFPCard, hasPassword, hasCard2, hasCardID)

        ' The result pairs set above are either hasCard 1 with 0 or hasCard 0 with &H302, stamped
        ' with the current time.
        serverAuthentication.SendAuthResultToTerminal(TerminalID, 1, 1, 0, hasCard, valueCreateTime, returnResult)
    End Sub
#End Region

#Region "Verify Fingerprint (1 to 1)"

    ''' <summary>
    ''' Verifies the finger sent for a given user against szTextEnrolledFIR and sends the outcome
    ''' back to the terminal.
    ''' </summary>
    Private Sub ucsAPI_EventVerifyFinger1to1(ByVal TerminalID As Integer, ByVal UserID As Integer, ByVal AuthMode As Integer, ByVal SecurityLevel As Integer, ByVal AntipassbackLevel As Integer, ByVal FingerData As Object) Handles ucsAPI.EventVerifyFinger1to1
        lbxMessage.Items.Add("<--EventVerifyFinger1to1")

        ' The verify security level is set again on every event, so it is 5 whenever a match runs
        ' here.
        ucBioBSP.SecurityLevelForVerify = 5

        Dim returnResult As Integer
        Dim hasCard As Integer
        If chkFingerprint.Checked = True Then
            hasCard = 1
        Else
            hasCard = 0
        End If

        returnResult = &H302

        Dim valueCreateTime As String

        If (hasCard = 1) Then

            fpData.Import(1, 1, 1, 400, 400, FingerData, Nothing)
            Dim inputFir As String = fpData.TextFIR
            ' The incoming finger is compared with szTextEnrolledFIR for every user, whatever the
            ' UserID passed in.
            matching.VerifyMatch(szTextEnrolledFIR, inputFir)

            ' A MatchingResult of 0 means no match; any other value is treated as a success.
            If (matching.MatchingResult = 0) Then
                hasCard = 0
                returnResult = &H302
                lbxMessage.Items.Add(String.Format("   +Matching Fail."))
            Else
                returnResult = 0
                hasCard = 1
                lbxMessage.Items.Add(String.Format("   +Matching Success."))
            End If
        End If
        lbxMessage.Items.Add(String.Format("   +ErrorCode:{0}", ucsAPI.ErrorCode))
        lbxMessage.Items.Add(String.Format("   +TerminalID:{0}", TerminalID))
        lbxMessage.Items.Add(String.Format("   +UserID:{0}", UserID))
        lbxMessage.Items.Add(String.Format("   +AuthMode:{0}", AuthMode))
        lbxMessage.Items.Add(String.Format("   +Security Level:{0}", SecurityLevel))
        lbxMessage.Items.Add(String.Format("   +Antipassback Level:{0}", AntipassbackLevel))
        lbxMessage.Items.Add(String.Format("   +FingerData:{0}", FingerData))

        valueCreateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")

        ' This handler does not call SetAuthType before sending, unlike the 1-to-N handler.
        serverAuthentication.SendAuthResultToTerminal(TerminalID, 1, 1, 0, hasCard, valueCreateTime, returnResult)
    End Sub

#End Region

    Private Sub btnServerStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerStart.Click
        ' Starts the server to listen on port 9870
        ucsAPI.ServerStart(255, 9870)

        lbxMessage.Items.Add("-->Server Start")
        ' The error code is shown as four hex digits, e.g. 0 gives "0x0000" and 26 gives "0x001A".
        lbxMessage.Items.Add("   + Server listening; Err=0x" & ucsAPI.ErrorCode.ToString("X4"))
        RemoveMessage()
    End Sub

End Class
