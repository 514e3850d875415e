' Drives a BioStation 2 fingerprint reader through the native SDK and keeps enrollment data in
' step with the cardholder database. The constructor allocates and initializes an SDK context and
' registers device event callbacks. Form load fills the device pickers from the fingerprint reader
' table. Single-device buttons follow a fixed sequence: look up the chosen reader's connection
' info, connect, do one operation, disconnect, then report with a message box. Batch upload first
' builds default fingerprint rows for each cardholder whose RF use flag is '1', then sends them to
' the chosen reader or to all readers.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports CyteTecon
Imports CyteTecon.Common
Imports CyteTecon.DatabaseHelper

Partial Public Class FingerprintManagementBioStation2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variable Define"

    ''' <summary>
    ''' Stays IntPtr.Zero until the constructor allocates it, and is released again there if
    ''' initialization fails.
    ''' </summary>
    Public sdkContext As IntPtr = IntPtr.Zero
    Private deviceIDForServerMode As UInt32 = 0
    ''' <summary>
    ''' AutoResetEvent created unsignaled: each Set releases one waiting thread and then resets
    ''' itself.
    ''' </summary>
    Dim eventWaitHandle As Threading.EventWaitHandle = New Threading.AutoResetEvent(False)

    'BioStation 2 Variable
    Dim m_BSHandle As Integer = -1
    ''' <summary>
    ''' Counters start at zero and stay at zero until code elsewhere sets them.
    ''' </summary>
    Dim m_BSNumOfDevice As Integer = 0
    Dim m_BSNumOfConnectedDevice As Integer = 0
    Dim m_NumOfUser As Integer = 0
    Dim m_NumOfTemplate As Integer = 0
    ''' <summary>
    ''' Unmanaged buffer sized for one FSUserTemplateHdr, allocated once when the form is
    ''' constructed.
    ''' </summary>
    Dim m_userTemplateData As IntPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.FSUserTemplateHdr)))

#End Region


    ''' <summary>
    ''' Sets up the SDK in order: allocate a context, initialize it, and only after that succeeds,
    ''' register the device callbacks against it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Dim version As UInt32 = 0
        Dim versionString As IntPtr
        Dim result As Integer

        versionString = BioStation2SDK.BS2_Version()
        sdkContext = BioStation2SDK.BS2_AllocateContext()

        ' On failure the context is released and the constructor returns early, so no device
        ' listener is registered for this form.
        result = BioStation2SDK.BS2_Initialize(sdkContext)
        If result <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS Then
            Console.WriteLine("SDK initialization failed with : {0}", CType(result, BioStation2SDK_Enum.BS2ErrorCode))
            BioStation2SDK.BS2_ReleaseContext(sdkContext)
            Exit Sub
        End If

        ' Register device detection callbacks
        cbOnDeviceFound = New BioStation2SDK.OnDeviceFound(AddressOf DeviceFound)
        ' The delegates are kept in fields, not locals, so they stay referenced for as long as the
        ' form exists while the native SDK can call them.
        cbOnDeviceAccepted = New BioStation2SDK.OnDeviceAccepted(AddressOf DeviceAccepted)
        cbOnDeviceConnected = New BioStation2SDK.OnDeviceConnected(AddressOf DeviceConnected)
        cbOnDeviceDisconnected = New BioStation2SDK.OnDeviceDisconnected(AddressOf DeviceDisconnected)

        result = BioStation2SDK.BS2_SetDeviceEventListener(sdkContext, cbOnDeviceFound, _
                                                                cbOnDeviceAccepted, _
                                                                cbOnDeviceConnected, _
                                                                cbOnDeviceDisconnected)
    End Sub


#Region "Form Load"

    ''' <summary>
    ''' The device lists are filled on load, so both pickers have entries before any button handler
    ''' reads them.
    ''' </summary>
    Private Sub FingerprintManagementBioStation2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Fingerprint Management (BioStation) :: VantagePoint"
        LoadLanguageXml(gLanguage)
        LoadFingerprintDevice()
    End Sub

    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Empty IP means no connection info was found for the selected reader name, and a zero from
    ''' ConnectDevice means the connect failed; both exit quietly without disconnecting.
    ''' </summary>
    Private Sub btEnrollByBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnrollByBS.Click
        ' Load connection info of BioStation device
        Dim ReaderConnectInfo As DeviceConnectionInfo
        Dim bSuccess As Boolean
        Dim bConnected As UInt32
        ReaderConnectInfo = LoadDeviceConnectionInfo(CType(cbeFingerprintDevice, TextEdit).Text)
        If ReaderConnectInfo.sIPAddress = "" Then Exit Sub

        ' Connecting BioStation
        bConnected = ConnectDevice(ReaderConnectInfo.sIPAddress, CStr(ReaderConnectInfo.sPort), CStr(ReaderConnectInfo.sDeviceType))
        If bConnected = 0 Then Exit Sub

        ' Enroll Card Holder's Fingerprint Data from device
        bSuccess = EnrollFingerprintData(tbEmployeeID.Text, _
                                         tbCardNo.Text, _
                                         tbEnrollNumber.Text, _
                                         tbEnrollPassword.Text, _
                                         tbName.Text)

        ' Disconnecting BioStation
        DisconnectDevice()

        If bSuccess = True Then
            MsgBox(msg1704, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1705, MsgBoxStyle.Exclamation, "VantagePoint")
        End If
    End Sub

    ''' <summary>
    ''' Same connect and read sequence as enrollment, but the Finally makes sure DisconnectDevice
    ''' runs even if the read throws.
    ''' </summary>
    Private Sub btGetEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGetEnrollData.Click
        Dim ReaderConnectInfo As DeviceConnectionInfo
        Dim bSuccess As Boolean
        Dim bConnected As UInt32
        ReaderConnectInfo = LoadDeviceConnectionInfo(CType(cbeFingerprintDevice, TextEdit).Text)
        If ReaderConnectInfo.sIPAddress = "" Then Exit Sub

        ' Connecting BioStation
        bConnected = ConnectDevice(ReaderConnectInfo.sIPAddress, CStr(ReaderConnectInfo.sPort), CStr(ReaderConnectInfo.sDeviceType))
        If bConnected = 0 Then Exit Sub

        ' CType on the enroll number text throws for non-numeric or negative input; that happens
        ' inside the Try, so the device is still disconnected.
        Try
            ' Read card holder Info of BioStation
            bSuccess = ReadUserInfo(tbEmployeeID.Text, _
                                             tbCardNo.Text, _
                                             CType(tbEnrollNumber.Text, UInt32), _
                                             tbEnrollPassword.Text)
        Finally
            ' Disconnecting BioStation
            DisconnectDevice()
        End Try
        If bSuccess = True Then
            MsgBox(msg1704, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1621, MsgBoxStyle.Exclamation, "VantagePoint")
        End If
    End Sub

    ''' <summary>
    ''' Replaces a user's enrollment by deleting first and then writing again; the write runs only
    ''' if the delete succeeded, so one failure message covers either step.
    ''' </summary>
    Private Sub btSetEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetEnrollData.Click
        Dim bSuccess As Boolean
        bSuccess = DeleteEnrollData(tbEnrollNumber.Text, tbEmployeeID.Text, tbName.Text, tbCardNo.Text)
        If bSuccess = True Then
            ' True when at least one of the two fingerprint checkboxes is ticked, false only when
            ' both are clear.
            Dim bChecked As Boolean = IIf(ceEnrFingerprint1.Checked = False And ceEnrFingerprint2.Checked = False, False, True)
            ' Passing itmAll as the target sends the record to every reader, not just the one in
            ' the picker.
            bSuccess = SetEnrollData(tbEmployeeID.Text, tbName.Text, tbCardNo.Text, tbEnrollNumber.Text, tbEnrollPassword.Text, itmAll, bChecked)
        End If

        If bSuccess = True Then
            MsgBox(msg1702, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1705, MsgBoxStyle.Exclamation, "VantagePoint")
        End If
    End Sub

    Private Sub btDeleteEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeleteEnrollData.Click
        Dim bSuccess As Boolean
        bSuccess = DeleteEnrollData(tbEnrollNumber.Text, tbEmployeeID.Text, tbName.Text, tbCardNo.Text)
        If bSuccess = True Then
            MsgBox(msg1703, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1705, MsgBoxStyle.Exclamation, "VantagePoint")
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens unless the user confirms. On failure no message is shown, only on success.
    ''' </summary>
    Private Sub btSetAllEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetAllEnrollData.Click

        Dim bSuccess As Boolean
        Dim mbm As MsgBoxResult = MsgBox(msg8012, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If mbm = MsgBoxResult.Yes Then
            'Make data for Processing
            Call CheckAndMakeCardholderDataForFingerprintDevice()

            bSuccess = SetAllEnrollData(cbeFingerprintDeviceBatch.Text)
            If bSuccess = True Then
                MsgBox(msg1702, MsgBoxStyle.Information, "VantagePoint")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when some other person (different PersonID) already holds this EnrollNo, i.e.
    ''' when the scalar query gives anything but Nothing. Single quotes are doubled so names like
    ''' O'Neil stay inside the string literals.
    ''' </summary>
    Private Function GetExistEnrollNo(ByVal paEmpID As String, ByVal paEnrollNumber As String) As Boolean
        Dim objAccess As Object = Nothing
        Dim strSQL As String = "SELECT * FROM Data_Person_Fingerprint_BS"
        strSQL &= " WHERE PersonID <> N'" + Replace(paEmpID, "'", "''") + "'"
        strSQL &= " AND EnrollNo = N'" + Replace(paEnrollNumber, "'", "''") + "'"
        objAccess = cmdExcuteScalar(strSQL)
        If Not objAccess Is Nothing Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same confirm-then-act pattern as the batch upload; only success is reported.
    ''' </summary>
    Private Sub btDeleteAllEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeleteAllEnrollData.Click

        Dim bSuccess As Boolean
        Dim mbm As MsgBoxResult = MsgBox(msg8011, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If mbm = MsgBoxResult.Yes Then
            bSuccess = DeleteAllEnrollData()
            If bSuccess = True Then
                MsgBox(msg1703, MsgBoxStyle.Information, "VantagePoint")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds the string from bit 0 upward, prepending each bit. Example 5: bit0 gives "1", bit1
    ''' gives "01", bit2 gives "101", then 8 &gt; 5 ends the loop. Zero gives "0", because the loop
    ''' body runs once. Values of 2^31 or more return "Too big".
    ''' </summary>
    Public Function Dec2Bin(ByVal myNum) As String
        Dec2Bin = ""
        If myNum >= 2 ^ 31 Then
            Dec2Bin = "Too big"
            Exit Function
        End If
        Dim iBit As Integer
        Do
            If (myNum And 2 ^ iBit) = 2 ^ iBit Then
                Dec2Bin = "1" & Dec2Bin
            Else
                Dec2Bin = "0" & Dec2Bin
            End If
            iBit = iBit + 1
        Loop Until 2 ^ iBit > myNum
    End Function
    ''' <summary>
    ''' Reads left to right, doubling the total and adding each digit. "101" gives 1, then 2, then
    ''' 5. An empty string gives 0, and any non-digit character makes CInt throw.
    ''' </summary>
    Public Function Bin2Dec(ByVal Bin As String) As Long
        Dim lResult As Long
        Dim iCurChar As Integer, sChar As String
        lResult = 0
        For iCurChar = 1 To Len(Bin)
            sChar = Mid(Bin, iCurChar, 1)
            lResult = lResult * 2 + CInt(sChar)
        Next
        Bin2Dec = lResult
    End Function

    ''' <summary>
    ''' Counts the matching cardholders first so the wait dialog can show progress out of a known
    ''' total; with no matches, the second query and the dialog are skipped entirely.
    ''' </summary>
    Private Sub CheckAndMakeCardholderDataForFingerprintDevice()
        Dim rsData As OleDb.OleDbDataReader
        Dim sSQL As String = ""
        Dim iCount As Long = 0

        Cursor.Current = Cursors.WaitCursor
        sSQL = " SELECT       COUNT(dbo.Data_Person_Cardholder.IDRF) AS CHRCOUNT"
        sSQL &= " FROM Data_Person INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
        sSQL &= " WHERE Data_Person_Cardholder.IDRFUSE = N'1'"
        rsData = cmdExcuteReader(sSQL)
        ' The COUNT query returns one row; the loop just takes its value.
        While rsData.Read
            iCount = CType(rsData.Item("CHRCOUNT").ToString, Long)
        End While
        rsData.Close()
        rsData = Nothing

        'Get all Cardholder
        If iCount > 0 Then
            Dim iCounter As Long = 0
            ' Uses the same join and IDRFUSE filter as the count, so the total shown in the dialog
            ' matches the rows read here.
            sSQL = " SELECT    Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDPassword, Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person_Cardholder.IDRF, Data_Person_Cardholder.IDRFUSE"
            sSQL &= " FROM Data_Person INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
            sSQL &= " WHERE Data_Person_Cardholder.IDRFUSE = N'1'"
            ' Sorted by person and ID index, so one person's cards are processed together in a
            ' stable order.
            sSQL &= " ORDER BY Data_Person.PersonID, Data_Person_Cardholder.IDIndex"
            rsData = cmdExcuteReader(sSQL)

            Dim wdForm As New DevExpress.Utils.WaitDialogForm(msg9201, msg0901 & " - " & itm9201 & "/" & itm9203, New System.Drawing.Size(1200, 80))
            Dim sPersonID As String, sIDCardNo As String, sIDPassword As String, sPersonLastName As String, sCompanyName As String, sDepartmentName As String
            Try
                'Writing Data
                While rsData.Read()
                    sPersonID = rsData.Item("PersonID").ToString
                    sIDCardNo = rsData.Item("IDRF").ToString
                    sIDPassword = rsData.Item("IDPassword").ToString
                    sPersonLastName = rsData.Item("PersonLastName").ToString
                    sCompanyName = rsData.Item("CompanyName").ToString
                    sDepartmentName = rsData.Item("DepartmentName").ToString
                    ' Caption shows the person and a 1-based position, e.g. the third of 120 rows
                    ' reads "(3/120)".
                    wdForm.Caption = msg0904 & " (" & sPersonLastName & "/" & sCompanyName & "/" & sDepartmentName & "/" & sPersonID & ") - (" & CStr(iCounter + 1) & "/" & CStr(iCount) & ")"
                    ' Writes one default fingerprint record per cardholder row; a person with
                    ' several card rows gets one call per row.
                    SaveDefaultCardHolderFingerData(sPersonID, sIDCardNo, sIDPassword, sPersonLastName)
                    iCounter += 1
                End While
            Finally
                ' Finally closes the wait dialog even if a save throws, so the dialog does not
                ' stay on screen.
                If Not wdForm Is Nothing Then
                    wdForm.Dispose()
                End If
            End Try
            rsData.Close()
            rsData = Nothing
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Both pickers list only enabled readers of the BioStation model, in device ID order.
    ''' </summary>
    Private Sub LoadFingerprintDevice()
        Dim rsData As OleDb.OleDbDataReader
        Dim sSQL As String = ""
        Cursor.Current = Cursors.WaitCursor
        CType(cbeFingerprintDevice, ComboBoxEdit).Properties.Items.Clear()
        CType(cbeFingerprintDeviceBatch, ComboBoxEdit).Properties.Items.Clear()

        ' Load BioStation device data
        sSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
        sSQL += " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2013 & "')"
        sSQL &= " ORDER BY FingerprintDeviceID ASC"
        rsData = cmdExcuteReader(sSQL)
        ' The batch picker gets the "all" entry before any device names, so index 0 there always
        ' means all readers.
        CType(cbeFingerprintDeviceBatch, ComboBoxEdit).Properties.Items.Add(itmAll)
        While rsData.Read
            CType(cbeFingerprintDevice, ComboBoxEdit).Properties.Items.Add(rsData.Item("ReaderName").ToString)
            CType(cbeFingerprintDeviceBatch, ComboBoxEdit).Properties.Items.Add(rsData.Item("ReaderName").ToString)
        End While
        rsData.Close()
        rsData = Nothing
        ' Any error from selecting the first entry is ignored, so the form still opens whatever
        ' the lists contain.
        Try
            CType(cbeFingerprintDevice, ComboBoxEdit).SelectedIndex = 0
            CType(cbeFingerprintDeviceBatch, ComboBoxEdit).SelectedIndex = 0
        Catch
        End Try
    End Sub
End Class
