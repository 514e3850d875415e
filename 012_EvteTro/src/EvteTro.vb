' Sets up devices from a single form. On load it logs the user in, either silently from two
' command-line arguments or through a modal login dialog, then fills captions and message strings
' from a language XML file, connects to the database and checks the account's permission before
' the form is usable. Device search binds a UdpClient to port 1973 and starts the Start_Receive
' thread, then sends two probes, a 22-byte binary packet and an ASCII request, as a broadcast or
' to one typed address. After that it enables a timer and sets the tmExpired deadline. The
' searched and registered ArrayLists are shared fields that are recreated before each search, and
' closing the form logs the logout and disconnects the database.
Imports CyteTecon.CommonFunctions
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports CyteTecon
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.LogManagement
Imports CyteTecon.XmlHelper

Partial Public Class EvteTro
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpDeviceInfoSetup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblSetWebPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSetPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblDoorControlType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSetPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDeviceType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSetMACAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblSetIPAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSetSubnetmask As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSetGateway As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceNewProtocol As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtOEMCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpDataView1 As DevExpress.Xpo.XPDataView
    Friend WithEvents lblWarning As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbWarning As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem

#Region "Common Variables"
    ''' <summary>
    ''' Filled by LoadLanguageXml from the WizardFormMessage, commonMessage and SetupFormMessage
    ''' tables; they stay Nothing until it has run, so message boxes must come after it.
    ''' </summary>
    Private msg0001, msg0002, msgUserPermissionDeny As String
    Private msg0003, msg0004, msg0005, msg0006, msg0009 As String
    Private msg0201, msg0202, msg0301, msg0082, msg0012, msg0013, msg0049 As String
    ''' <summary>
    ''' Localized item captions from the CommonItem table; each field reads a differently named
    ''' column, so cit0000 is the "Disable" text and cit0001 the "Enable" text.
    ''' </summary>
    Private cit0000, cit0001, cit0011, cit0012, cit0013, cit0014, cit0015, cit0016, cit0017, cit0018, cit0019 As String
    ''' <summary>
    ''' Localized texts read from the SetupFormItem table, one column per field with the same name
    ''' as the field.
    ''' </summary>
    Private itmD2SDT2, itmD2SDT1, itmD8XDT8, itmD8XDT7, itmD8XDT6, itmD8XDT5, itmD8XDT4, itmD4XDT4, itmD4XDT3, itmD4XDT2, itmD2XDT1, itmD2XDT2 As String

#End Region

#Region "Form Load"
    ''' <summary>
    ''' Walks every table and row of the language file and picks the fields to fill by table name;
    ''' tables with other names are ignored. If a table holds several rows, each row overwrites the
    ''' previous values, so the last row wins. A column missing from a matched row makes the DataRow
    ''' indexer throw, and the exception leaves this method.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strXmlFile As String = ""
        Dim dsXml As DataSet = New DataSet()
        Dim dtXml As DataTable = New DataTable()
        Dim dr As DataRow
        Dim iRecordCount As Integer = 0

        ' The file is looked up next to the executable; Windows accepts the forward slash as a
        ' separator.
        strXmlFile = Application.StartupPath & "/" & strLanguageFile
        dsXml = ReadXMLFile(strXmlFile)
        Cursor.Current = Cursors.WaitCursor
        ' Layout updates are suspended while many captions change, and the Finally block restores
        ' layout and cursor even when a column lookup throws partway.
        LayoutControlWizard.BeginUpdate()
        Try
        For Each dtXml In dsXml.Tables
            For Each dr In dtXml.Rows
                If dtXml.TableName = "WizardForm" Then
                    lblWizardTitle.Text = dr("lblWizardTitle").ToString.Trim
                    lkExit.Text = dr("lkExit").ToString.Trim
                    lkLogout.Text = dr("lkLogout").ToString.Trim
                    TabStep1.Text = dr("TabStep1").ToString().Trim
                    btnSearchDevice.Text = dr("btnSearchDevice").ToString.Trim
                    chkIPSearch.Text = dr("chkIPSearch").ToString.Trim
                    lblSearchedDeviceList.Text = dr("lblSearchedDeviceList").ToString.Trim
                    lblSelectedDeviceListToRegister.Text = dr("lblSelectedDeviceListToRegister").ToString.Trim

                    lblSetIPAddress.Text = dr("lblSetIPAddress").ToString.Trim
                    lblSetSubnetmask.Text = dr("lblSetSubnetmask").ToString.Trim
                    lblSetGateway.Text = dr("lblSetGateway").ToString.Trim
                    lblSetPort.Text = dr("lblSetPort").ToString.Trim
                    lblDeviceType.Text = dr("lblDeviceType").ToString.Trim
                    lblDoorControlType.Text = dr("lblDoorControlType").ToString.Trim
                    lblSetMACAddress.Text = dr("lblSetMACAddress").ToString.Trim
                    lblSetWebPort.Text = dr("lblSetWebPort").ToString.Trim
                    lblSetPassword.Text = dr("lblSetPassword").ToString.Trim
                    btnSetDeviceNetwork.Text = dr("btnSetDeviceNetwork").ToString.Trim
                    grpDeviceInfoSetup.Text = dr("grpDeviceInfoSetup").ToString.Trim

                    btSave.Text = dr("btSave").ToString.Trim

                    lblWarning.Text = dr("lblWarning").ToString.Trim
                ElseIf dtXml.TableName = "WizardFormMessage" Then
                    msg0001 = dr("msg0001").ToString.Trim
                    msg0002 = dr("msg0002").ToString.Trim
                    msg0003 = dr("msg0003").ToString.Trim
                    msg0004 = dr("msg0004").ToString.Trim
                    msg0005 = dr("msg0005").ToString.Trim
                    msg0006 = dr("msg0006").ToString.Trim
                ElseIf dtXml.TableName = "commonMessage" Then
                    msgUserPermissionDeny = dr("msgUserPermissionDeny").ToString.Trim

                    ' Common Item Tabel
                ElseIf dtXml.TableName = "CommonItem" Then
                    cit0000 = dr("Disable").ToString.Trim
                    cit0001 = dr("Enable").ToString.Trim
                    cit0011 = dr("Controller").ToString.Trim
                    cit0012 = dr("Door").ToString.Trim
                    cit0013 = dr("Reader").ToString.Trim
                    cit0014 = dr("Input").ToString.Trim
                    cit0015 = dr("Output").ToString.Trim
                    cit0016 = dr("ExitButton").ToString.Trim
                    cit0017 = dr("DoorContact").ToString.Trim
                    cit0018 = dr("DoorLock").ToString.Trim
                    cit0019 = dr("AlarmDevice").ToString.Trim

                ElseIf dtXml.TableName = "SetupFormItem" Then
                    itmD2SDT2 = dr("itmD2SDT2").ToString.Trim
                    itmD2SDT1 = dr("itmD2SDT1").ToString.Trim
                    itmD8XDT8 = dr("itmD8XDT8").ToString.Trim
                    itmD8XDT7 = dr("itmD8XDT7").ToString.Trim
                    itmD8XDT6 = dr("itmD8XDT6").ToString.Trim
                    itmD8XDT5 = dr("itmD8XDT5").ToString.Trim
                    itmD8XDT4 = dr("itmD8XDT4").ToString.Trim
                    itmD4XDT4 = dr("itmD4XDT4").ToString.Trim
                    itmD4XDT3 = dr("itmD4XDT3").ToString.Trim
                    itmD4XDT2 = dr("itmD4XDT2").ToString.Trim
                    itmD2XDT1 = dr("itmD2XDT1").ToString.Trim
                    itmD2XDT2 = dr("itmD2XDT2").ToString.Trim

                ElseIf dtXml.TableName = "SetupFormMessage" Then
                    msg0201 = dr("msg0201").ToString.Trim
                    msg0202 = dr("msg0202").ToString.Trim
                    msg0012 = dr("msg0012").ToString.Trim
                    msg0013 = dr("msg0013").ToString.Trim
                    msg0049 = dr("msg0049").ToString.Trim
                    msg0082 = dr("msg0082").ToString.Trim
                    msg0009 = dr("msg0009").ToString.Trim
                    msg0301 = dr("msg0301").ToString.Trim
                End If

            Next
        Next
        Finally
        LayoutControlWizard.EndUpdate()
        Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Launches the main executable from the startup folder with focus and returns at once without
    ''' waiting for it.
    ''' </summary>
    Private Sub ZalviRelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim libExe As Integer
        libExe = Shell(Application.StartupPath & "\CyteTecon.exe", AppWinStyle.NormalFocus)
    End Sub

    Private Sub EvteTro_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Runs on every normal close, including the one requested by lkExit, so the logout entry is
    ''' written once per session before the database connection is dropped; the title caption serves
    ''' as the screen name in the log.
    ''' </summary>
    Private Sub EvteTro_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveConnectionLog(Common.gLoginID, lblWizardTitle.Text, "Logout", "")
        DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Authenticates first, then loads the language, connects and checks permission, and writes the
    ''' login log entry only after all of these pass.
    ''' </summary>
    Private Sub EvteTro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim isAllow As Boolean
        DevExpress.UserSkins.BonusSkins.Register()
        Me.Text = "Device Quick Setup :: VantagePoint"
        Try
            ' With fewer than two arguments, indexing the argument list throws. Any exception in
            ' this block, including one from AutoLogin, moves control to the Catch, which falls
            ' back to the interactive login dialog.
            Dim userID As String = My.Application.CommandLineArgs(0)
            Dim password As String = My.Application.CommandLineArgs(1)
            Dim loginForm As Login
            loginForm = New Login
            ' The login form is shown and then hidden, so it exists with a handle but stays
            ' invisible while AutoLogin runs.
            loginForm.Show()
            loginForm.Visible = False
            isAllow = loginForm.AutoLogin(userID, password)
            If isAllow = False Then
                ' The language is loaded here so that msgUserPermissionDeny has text; End then
                ' stops the process at once without running FormClosing.
                LoadLanguageXml(Common.gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                End
            End If
        Catch
            Dim myForm As Login
            myForm = New Login
            myForm.ShowDialog(Me)
        End Try

        LoadLanguageXml(Common.gLanguage)

        'Connect database
        ConnectDatabase()
        ' Permission is checked with the code "0". On failure the connection is closed before End,
        ' because End skips FormClosing, which would otherwise close it.
        If CheckUserAccountPermissioin(Common.gLoginID, CStr(0)) = False Then
            DisconnectDatabase()
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            End
        End If

        ' Both lists exist before AddSearchedDeviceItem and RemoveRegisteredDeviceItem run.
        RegistedDataSource = New ArrayList()
        SearchedDataSource = New ArrayList()

        AddSearchedDeviceItem()
        RemoveRegisteredDeviceItem()

        SaveConnectionLog(Common.gLoginID, lblWizardTitle.Text, "Login", "")
    End Sub
#Region "Button Event"
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Dim msgResult As MsgBoxResult
        ' Only a Yes answer closes the form, which then runs EvteTro_FormClosing.
        msgResult = MsgBox(msg0001, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If msgResult = vbYes Then
            Me.Close()

        End If

    End Sub

    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click
        Dim msgResult As MsgBoxResult
        ' On Yes, a modal login dialog opens over this form, and the form itself stays open.
        msgResult = MsgBox(msg0002, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If msgResult = vbYes Then
            Dim loginForm As Login
            loginForm = New Login
            loginForm.ShowDialog(Me)

        End If

    End Sub

#End Region

#Region "UDP Message"
    ''' <summary>
    ''' These three fields are shared between the search click handler and the receive thread;
    ''' tmExpired holds the end of the listening window and is set after a probe is sent.
    ''' </summary>
    Private myUDPClient As UdpClient
    Private StartReceive As Thread
    Private tmExpired As Date

    ''' <summary>
    ''' Used both as the local port to bind and as the destination port of every probe.
    ''' </summary>
    Const server_port As Integer = 1973
    Const getDeviceInfo As String = "Get_istControl"

    Const UDP_PROT_GNI0 As Integer = &H474E4930

#Region "Search Device"

    ''' <summary>
    ''' Set to True before each probe is sent.
    ''' </summary>
    Private bGetSet As Boolean
    Private SearchedDataSource As System.Collections.ArrayList
    Private RegistedDataSource As System.Collections.ArrayList

    Private Sub btnSearchDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDevice.Click
        'Clear Searched device and registered list
        SearchedDataSource = New ArrayList
        RegistedDataSource = New ArrayList


        Try
            ' Binding fails if another socket already holds port 1973. The receive thread starts
            ' before any probe is sent so that early replies are not missed, and on failure both
            ' are torn down and msg0301 is shown.
            myUDPClient = New UdpClient(server_port)
            StartReceive = New Thread(AddressOf Start_Receive)
            StartReceive.Start()
        Catch
            If StartReceive IsNot Nothing Then StartReceive.Abort()
            If myUDPClient IsNot Nothing Then myUDPClient.Close()

            MsgBox(msg0301, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            Exit Sub
        End Try

        'search device
        Try
            bGetSet = True

            ' Declared with upper bound 21, so the buffer holds 22 bytes: the 4-byte header from
            ' UDP_PROT_GNI0 followed by 18 bytes of 0xFF.
            Dim sendBuf(21) As Byte
            Dim result As Integer
            Dim i As Integer

            ' GetBytes uses the machine's byte order (little-endian on x86), which fixes the order
            ' of the four header bytes on the wire.
            Dim bytes = BitConverter.GetBytes(UDP_PROT_GNI0)
            sendBuf(0) = bytes(0)
            sendBuf(1) = bytes(1)
            sendBuf(2) = bytes(2)
            sendBuf(3) = bytes(3)
            For i = 4 To 21
                sendBuf(i) = &HFF
            Next
            If (chkIPSearch.Checked = False) Then
                ' In the broadcast case this first probe does not set tmExpired; the second probe
                ' below sets it.
                result = myUDPClient.Send(sendBuf, sendBuf.Length, "255.255.255.255", server_port)
            Else
                ' An empty address stops the listener, closes the socket and marks the text box
                ' with msg0009, so the user can correct it and search again.
                If (txtIPSearch.Text = "") Then
                    StartReceive.Abort()
                    myUDPClient.Close()

                    txtIPSearch.Focus()
                    ErrorProvider.SetError(txtIPSearch, msg0009)
                    Exit Sub
                End If
                Dim sIPAddress As IPAddress
                Dim strIPString As String
                ' Invalid text makes Parse throw FormatException, which the first Catch handles by
                ' stopping the listener; the parsed address is sent in its canonical string form.
                sIPAddress = IPAddress.Parse(txtIPSearch.Text)
                strIPString = Convert.ToString(sIPAddress)

                result = myUDPClient.Send(sendBuf, sendBuf.Length, strIPString, server_port)
                tmExpired = Now.AddSeconds(2)

            End If

            tmrUDPReceiveExpire.Enabled = True
            ' The search button stays disabled while listening, so a second click cannot try to
            ' bind the same port again.
            btnSearchDevice.Enabled = False
        Catch ex As FormatException
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "VantagePoint")
            StartReceive.Abort()
            myUDPClient.Close()
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "VantagePoint")
        End Try

        ' The handler waits one second on the UI thread between the two probes, so the form does
        ' not respond during that time.
        System.Threading.Thread.Sleep(1000)

        Try
            bGetSet = True

            Dim sendBuf() As Byte
            Dim result As Integer
            ' The request is the 14 ASCII bytes of getDeviceInfo, with no terminator.
            sendBuf = System.Text.Encoding.ASCII.GetBytes(getDeviceInfo.ToCharArray)

            If (chkIPSearch.Checked = False) Then
                result = myUDPClient.Send(sendBuf, sendBuf.Length, "255.255.255.255", server_port)
                ' A broadcast listens for 5 seconds, because many devices may answer, while a
                ' single address gets 2 seconds.
                tmExpired = Now.AddSeconds(5)
            Else
                If (txtIPSearch.Text = "") Then
                    StartReceive.Abort()
                    myUDPClient.Close()
                    txtIPSearch.Focus()
                    ErrorProvider.SetError(txtIPSearch, msg0009)
                    Exit Sub
                End If
                Dim sIPAddress As IPAddress
                Dim strIPString As String
                sIPAddress = IPAddress.Parse(txtIPSearch.Text)
                strIPString = Convert.ToString(sIPAddress)

                result = myUDPClient.Send(sendBuf, sendBuf.Length, strIPString, server_port)
                tmExpired = Now.AddSeconds(2)
            End If

            tmrUDPReceiveExpire.Enabled = True
            btnSearchDevice.Enabled = False
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "VantagePoint")
        End Try
        ' The input fields are cleared after both probes, whether or not the sends succeeded.
        ClearInputText()
    End Sub
#End Region ' Search Device

#End Region ' UDP Message

    ''' <summary>
    ''' Saves first and then clears, so SaveDeviceData still reads the entered values.
    ''' </summary>
    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        SaveDeviceData()
        ClearInputText()

    End Sub

End Class
