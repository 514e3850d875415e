' Captures fingerprints from a scanner through the UFScanner manager, extracts one or two
' templates for the person whose IDs the caller puts in the g* fields, and stores them in one of
' two database tables chosen by the configured reader model. Load reads the language texts, fills
' the scanner-parameter lists, allocates the template buffers, creates the manager and calls
' InitScanner. The parameter controls push their values to scanner 0 when changed. The enroll
' button runs a blocking capture loop and then calls SaveFingerprintData. Closing the form,
' whether from the enroll flow, the exit link or the window itself, calls UninitScanner.
Imports Suprema
Imports UNIONCOMM.SDK.UCBioBSP

Public Class FingerprintManagementBioMini_Enroll

    ''' <summary>
    ''' Each template buffer is 384 bytes. Extract fills a buffer and the matching m_template_size
    ''' array records the length it used; the checksums read that length, but the text and binary
    ''' saves write the whole buffer.
    ''' </summary>
    Const MAX_TEMPLATE_SIZE As Integer = 384
    ''' <summary>
    ''' New Byte(MAX_TEMPLATE_NUM)() gives three slots (0 to 2) because Visual Basic takes an upper
    ''' bound, but the Load loop gives 384-byte buffers only to slots 0 and 1.
    ''' </summary>
    Const MAX_TEMPLATE_NUM As Integer = 2   'Template file max number is 6. Increase this value to store more templates
    Const MAX_USERID_SIZE As Integer = 10
    Const MAX_TEMPLATE_INPUT_NUM As Integer = 4
    Const MAX_TEMPLATE_OUTPUT_NUM As Integer = 2 '/* 2002 and below support only 2 templates */

    ' Column definitions in FingerData table of database
    Const FINGERDATA_COL_SERIAL As Integer = 0
    Const FINGERDATA_COL_USERID As Integer = 1
    Const FINGERDATA_COL_TEMPLATE1 As Integer = 2
    Const FINGERDATA_COL_TEMPLATE2 As Integer = 3

    ''' <summary>
    ''' Created in Load with the form as its argument; every scanner access goes through Scanners(0)
    ''' of this manager.
    ''' </summary>
    Dim m_ScannerManager As Suprema.UFScannerManager
    Dim m_strError As String
    Dim m_template As Byte()()
    Dim m_template_size As Integer()
    ''' <summary>
    ''' Slot n of m_template1 holds the first accepted capture and slot n of m_template2 the second
    ''' capture taken in enroll mode 1; SaveFingerprintData reads only slot 0.
    ''' </summary>
    Dim m_template1 As Byte()()
    Dim m_template_size1 As Integer()
    Dim m_template2 As Byte()()
    Dim m_template_size2 As Integer()
    ''' <summary>
    ''' Counts completed enrollments in this form instance; btnEnroll_Click stops once it reaches 1,
    ''' so only slot 0 is ever filled.
    ''' </summary>
    Dim m_template_num As Integer
    Dim m_UserID As String()
    ''' <summary>
    ''' Minimum quality that Extract must report for a capture to count; 0 lets every capture pass.
    ''' </summary>
    Dim m_quality As Integer
    Dim m_nType As Integer
    Dim m_BS2template1 As Byte()
    Dim m_BS2template2 As Byte()

    Public Const TEMPLATE_SIZE As Integer = 384
    ''' <summary>
    ''' The caller sets these before enrolling: gPersonID keys the delete and insert in the
    ''' text-format table, and gEnrollNumber becomes the userID bytes in the BS2 table.
    ''' </summary>
    Friend gPersonID As String
    Friend gIDRF As String
    Friend gEnrollNumber As String
    Friend gPassword As String
    Dim m_TemplateData As Byte() = Nothing
    Dim m_TemplateCheckSum1 As Integer
    Dim m_TemplateCheckSum2 As Integer
    Friend gFingerprintDeviceType As String

    ''' <summary>
    ''' Filled by LoadLanguageXml and used as MsgBox texts in the enroll flow.
    ''' </summary>
    Dim msg1611 As String
    Dim msg1612 As String
    Dim msg9000 As String
    Dim msg9504 As String
    Dim msg9600 As String
    Dim msg9601 As String
    Dim msg9602 As String
    Dim msg9603 As String
    Dim msg9604 As String
    Dim msg9605 As String
    Dim msg9606 As String
    Dim msg9607 As String
    Dim msg9610 As String

    Dim msg9111 As String
    Dim msg9112 As String

    Dim msg1621 As String
    Dim msg1623 As String
    Dim msg1701 As String
    Dim msg1702 As String
    Dim msg1703 As String
    Dim msg1704 As String
    Dim msg1705 As String

    Dim msg0901 As String
    Dim msg0902 As String
    Dim msg0903 As String
    Dim msg0904 As String
    Dim msg0905 As String
    Dim msg0906 As String
    Dim msg0907 As String

    Dim msg8011 As String
    Dim msg8012 As String

    Dim itmAll As String

    ''' <summary>
    ''' Model names read from the SetupFormItem table; the FingerprintModel value from the database
    ''' is compared against itm2011, itm2012 and itm2013 to pick the save format.
    ''' </summary>
    Dim itm2001 As String
    Dim itm2002 As String
    Dim itm2003 As String
    Dim itm2011 As String
    Dim itm2012 As String
    Dim itm2013 As String
    Dim itm2021 As String


    ' open the language xml file
    Public Sub LoadLanguageXml(ByVal strLanguageFile As String)
        ' Loads the language DataSet and sorts values into captions and message fields by table
        ' name. Every row of a table overwrites the same fields, so the last row wins. A column
        ' missing from a row makes the DataRow indexer throw ArgumentException.
        Dim strFileName As String = ""
        Dim dsLanguage As New System.Data.DataSet
        Dim dtTable As New System.Data.DataTable
        Dim intCount As Int32 = 0

        ' Local variable(s)
        strFileName = Application.StartupPath + "/" + strLanguageFile
        dsLanguage = CyteTecon.XmlHelper.ReadXMLFile(strFileName)

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        For Each dtTable In dsLanguage.Tables
            For Each drRow As System.Data.DataRow In dtTable.Rows
                ' Captions for the controls come from CardHolderForm, and the strings below it
                ' come from the message and item tables.
                If dtTable.TableName = "CardHolderForm" Then
                    lbFgrEnrollBioMini.Text = drRow("grpFingerprintEnrollment").ToString.Trim + "(BioMini)"
                    lkExit.Text = drRow("lkExit").ToString.Trim
                    lcgScannerParameter.Text = drRow("lcgScannerParameter").ToString.Trim
                    lbScannerTimeOut.Text = drRow("lbScannerTimeOut").ToString.Trim
                    lbScannerBrightness.Text = drRow("lbScannerBrightness").ToString.Trim
                    lbScannerSensitivity.Text = drRow("lbScannerSensitivity").ToString.Trim
                    cbDetectCore.Text = drRow("cbDetectCore").ToString.Trim
                    lcgScannerTemplate.Text = drRow("lcgScannerTemplate").ToString.Trim
                    lbScannerEnrollMode.Text = drRow("lbScannerEnrollMode").ToString.Trim
                    ' The radio group needs at least two items: index 0 takes one capture and
                    ' index 1 takes two captures of the same finger.
                    rgEnrollMode.Properties.Items.Item(0).Description = drRow("rgEnrollMode1").ToString.Trim
                    rgEnrollMode.Properties.Items.Item(1).Description = drRow("rgEnrollMode2").ToString.Trim
                    lbScannerQuality.Text = drRow("lbScannerQuality").ToString.Trim
                    lbScannerMessage.Text = drRow("lbScannerMessage").ToString.Trim
                    btnScannerInit.Text = drRow("btnScannerInit").ToString.Trim
                    btnScannerUpdate.Text = drRow("btnScannerUpdate").ToString.Trim
                    btnScannerUninit.Text = drRow("btnScannerUninit").ToString.Trim
                    btnEnroll.Text = drRow("grpFingerprintEnrollment").ToString.Trim
                ElseIf dtTable.TableName = "CardHolderFormMessage" Then
                    msg1611 = drRow("msg1611").ToString.Trim
                    msg1612 = drRow("msg1612").ToString.Trim

                    msg1621 = drRow("msg1621").ToString.Trim
                    msg1623 = drRow("msg1623").ToString.Trim

                    msg1701 = drRow("msg1701").ToString.Trim
                    msg1702 = drRow("msg1702").ToString.Trim
                    msg1703 = drRow("msg1703").ToString.Trim
                    msg1704 = drRow("msg1704").ToString.Trim
                    msg1705 = drRow("msg1705").ToString.Trim

                    msg9000 = drRow("msg9000").ToString.Trim
                    msg9504 = drRow("msg9504").ToString.Trim
                    msg9600 = drRow("msg9600").ToString.Trim
                    msg9601 = drRow("msg9601").ToString.Trim
                    msg9602 = drRow("msg9602").ToString.Trim
                    msg9603 = drRow("msg9603").ToString.Trim
                    msg9604 = drRow("msg9604").ToString.Trim
                    msg9605 = drRow("msg9605").ToString.Trim
                    msg9606 = drRow("msg9606").ToString.Trim
                    msg9607 = drRow("msg9607").ToString.Trim
                    msg9610 = drRow("msg9610").ToString.Trim
                ElseIf dtTable.TableName = "commonMessage" Then
                    msg0901 = drRow("msg0901").ToString.Trim
                    msg0902 = drRow("msg0902").ToString.Trim
                    msg0903 = drRow("msg0903").ToString.Trim
                    msg0904 = drRow("msg0904").ToString.Trim
                    msg0905 = drRow("msg0905").ToString.Trim
                    msg0906 = drRow("msg0906").ToString.Trim
                    msg0907 = drRow("msg0907").ToString.Trim
                ElseIf dtTable.TableName = "CommonItem" Then
                    itmAll = drRow("All").ToString.Trim
                ElseIf dtTable.TableName = "SetupFormItem" Then
                    itm2001 = drRow("itm2001").ToString.Trim
                    itm2002 = drRow("itm2002").ToString.Trim
                    itm2003 = drRow("itm2003").ToString.Trim
                    itm2011 = drRow("itm2011").ToString.Trim
                    itm2012 = drRow("itm2012").ToString.Trim
                    itm2013 = drRow("itm2013").ToString.Trim
                    itm2021 = drRow("itm2021").ToString.Trim
                End If
            Next
        Next
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    'Form Event
    Private Sub FingerprintManagementBioMini_Enroll_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Texts are loaded before any other setup so that captions and message strings are in
        ' place before the scanner is started.
        LoadLanguageXml(CyteTecon.Common.gLanguage)

        'take up the picture into the frame
        pbImageFrame.Image = My.Resources.Fingerprint
        'Timeout
        cbTimeout.Properties.Items.Clear()
        ' The item index equals the timeout in seconds; cbTimeout_SelectedIndexChanged multiplies
        ' it by 1000. For example, the starred default at index 5 becomes 5000 ms.
        cbTimeout.Properties.Items.Add("0")
        cbTimeout.Properties.Items.Add("1")
        cbTimeout.Properties.Items.Add("2")
        cbTimeout.Properties.Items.Add("3")
        cbTimeout.Properties.Items.Add("4")
        cbTimeout.Properties.Items.Add("5*")
        cbTimeout.Properties.DropDownRows = 6
        'Brightness
        nudBrightness.Properties.Items.Clear()
        ' Items start at 0, so the selected index equals the brightness value (0 to 100) that is
        ' sent to the scanner.
        For i As Integer = 0 To 100
            nudBrightness.Properties.Items.Add(i)
        Next
        ' MAX_USERID_SIZE (10) is used here only as the number of visible drop-down rows.
        nudBrightness.Properties.DropDownRows = MAX_USERID_SIZE
        'Sensitivity
        nudSensitivity.Properties.Items.Clear()
        For i As Integer = 0 To 7
            nudSensitivity.Properties.Items.Add(i)
        Next
        nudSensitivity.Properties.DropDownRows = 8
        'Quality
        cbQuality.Properties.Items.Clear()
        ' The list runs from 90 down in steps of 10 so that cbQuality_SelectedIndexChanged can
        ' derive the threshold from the index; "None" sits at index 9.
        cbQuality.Properties.Items.Add("90")
        cbQuality.Properties.Items.Add("80")
        cbQuality.Properties.Items.Add("70")
        cbQuality.Properties.Items.Add("60")
        cbQuality.Properties.Items.Add("50")
        cbQuality.Properties.Items.Add("40*")
        cbQuality.Properties.Items.Add("30")
        cbQuality.Properties.Items.Add("20")
        cbQuality.Properties.Items.Add("10")
        cbQuality.Properties.Items.Add("None")
        cbQuality.Properties.DropDownRows = MAX_USERID_SIZE

        'Template
        m_template1 = New Byte(MAX_TEMPLATE_NUM)() {}
        m_template2 = New Byte(MAX_TEMPLATE_NUM)() {}
        For i As Integer = 0 To MAX_TEMPLATE_NUM - 1
            m_template1(i) = New Byte(MAX_TEMPLATE_SIZE - 1) {}
            m_template2(i) = New Byte(MAX_TEMPLATE_SIZE - 1) {}
        Next
        ' All sizes start at 0. If no second capture is taken, m_template_size2(0) stays 0, and
        ' SaveFingerprintData uses this to choose between one BS2 row and two.
        m_template_size1 = New Integer(2) {}
        m_template_size2 = New Integer(2) {}
        m_template_num = 0

        m_UserID = New String(2) {}
        'Scanner
        m_ScannerManager = New Suprema.UFScannerManager(Me)
        m_nType = 0
        ' Setting these indices raises the change handlers, which push each value to scanner 0
        ' only when GetCurrentScanner returns one; m_quality = 40 matches the threshold for
        ' quality index 5.
        cbTimeout.SelectedIndex = 5
        nudBrightness.SelectedIndex = 100
        nudSensitivity.SelectedIndex = 7
        cbQuality.SelectedIndex = 5
        m_quality = 40
        ' The default mode 1 requires two accepted captures before the loop ends.
        rgEnrollMode.SelectedIndex = 1
        InitScanner()
    End Sub
    Private Sub FingerprintManagementBioMini_Enroll_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Releases the scanner on every close path.
        UninitScanner()
    End Sub
    ''' <summary>
    ''' Writes the display label through the ByRef argument; any type not listed gives "Error".
    ''' </summary>
    Private Sub GetScannerTypeString(ByVal ScannerType As Suprema.UFS_SCANNER_TYPE, ByRef strScannerType As String)
        Select Case ScannerType
            Case Suprema.UFS_SCANNER_TYPE.SFR200
                strScannerType = "SFR200"
            Case Suprema.UFS_SCANNER_TYPE.SFR300
                strScannerType = "SFR300"
            Case Suprema.UFS_SCANNER_TYPE.SFR300_V2
                strScannerType = "SFR300v2"
            Case Suprema.UFS_SCANNER_TYPE.NEXT_READER
                strScannerType = "BioMini Plus"
            Case Else
                strScannerType = "Error"
        End Select
    End Sub
    ''' <summary>
    ''' Always takes the first scanner in the manager's list. When there is none, it logs a message
    ''' and returns False, and every caller then returns without touching the scanner.
    ''' </summary>
    Private Function GetCurrentScanner(ByRef Scanner As Suprema.UFScanner) As Boolean
        Scanner = m_ScannerManager.Scanners(0)
        If Not (Object.Equals(Scanner, Nothing)) Then
            Return True
        End If
        tbxMessage.AppendText("Selected Scanner is not connected" & vbCrLf)
        Return False
    End Function
    Private Sub GetCurrentScannerSettings()
        Dim Scanner As Suprema.UFScanner = Nothing
        If Not (GetCurrentScanner(Scanner)) Then
            Return
        End If
        ' Converts milliseconds back to a list index, for example 5000 ms becomes index 5. CInt
        ' rounds to the nearest integer.
        cbTimeout.SelectedIndex = CInt(Scanner.Timeout / 1000)
        nudBrightness.SelectedIndex = Scanner.Brightness
        nudSensitivity.SelectedIndex = Scanner.Sensitivity
        cbDetectCore.Checked = Scanner.DetectCore
    End Sub
    ''' <summary>
    ''' Paints the scanner's buffered image straight onto the picture control, scaled to its client
    ''' rectangle, with the core marked when the checkbox is ticked; the Graphics object is disposed
    ''' in Finally even if drawing throws.
    ''' </summary>
    Private Sub DrawCapturedImage(ByRef Scanner As Suprema.UFScanner)
        Dim g As Graphics = pbImageFrame.CreateGraphics()
        Dim r As Rectangle = New Rectangle(0, 0, pbImageFrame.Width, pbImageFrame.Height)
        Try
            Scanner.DrawCaptureImageBuffer(g, r, cbDetectCore.Checked)
        Finally
            g.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies scanner 0's current settings back into the controls.
    ''' </summary>
    Private Sub lbScannerList_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        GetCurrentScannerSettings()
    End Sub
    Private Sub cbTimeout_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTimeout.SelectedIndexChanged
        Dim Scanner As Suprema.UFScanner = Nothing
        If Not (GetCurrentScanner(Scanner)) Then
            Return
        End If
        Scanner.Timeout = cbTimeout.SelectedIndex * 1000
    End Sub
    Private Sub nudBrightness_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBrightness.SelectedIndexChanged
        Dim Scanner As Suprema.UFScanner = Nothing
        If Not (GetCurrentScanner(Scanner)) Then
            Return
        End If
        Scanner.Brightness = nudBrightness.SelectedIndex
    End Sub
    Private Sub nudSensitivity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSensitivity.SelectedIndexChanged
        Dim Scanner As Suprema.UFScanner = Nothing
        If Not (GetCurrentScanner(Scanner)) Then
            Return
        End If
        Scanner.Sensitivity = nudSensitivity.SelectedIndex
    End Sub
    Private Sub cbDetectCore_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDetectCore.CheckedChanged
        Dim Scanner As Suprema.UFScanner = Nothing
        If Not (GetCurrentScanner(Scanner)) Then
            Return
        End If
        Scanner.DetectCore = cbDetectCore.Checked
    End Sub

    Private Sub cbQuality_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbQuality.SelectedIndexChanged
        ' Maps the list index to a threshold: index 0 gives 100 − 10 = 90, and index 5 gives 100 −
        ' 60 = 40.
        m_quality = 100 - ((cbQuality.SelectedIndex + 1) * MAX_USERID_SIZE)
        ' Index 9 ("None") gives 0, so no capture is rejected for quality.
        If cbQuality.SelectedIndex = 9 Then
            m_quality = 0
        End If
    End Sub

    ''' <summary>
    ''' Logs each scanner's serial and writes its label into teScannerList. Each label overwrites
    ''' the one before, so the box shows the last scanner. When at least one scanner exists, the
    ''' controls are then reloaded from scanner 0.
    ''' </summary>
    Private Sub UpdateScannerList()
        Dim SelectedTag As Suprema.UFS_SCANNER_TYPE
        Dim Text As String
        Dim SelectedScannerSerial As String
        Dim ScannerDivider As Integer = CInt(m_ScannerManager.Scanners.Count)
        teScannerList.Text = ""
        For i As Integer = 0 To ScannerDivider - 1
            SelectedTag = 0
            Text = Nothing
            SelectedScannerSerial = Nothing
            Dim Scanner As Suprema.UFScanner = m_ScannerManager.Scanners(i)
            tbxMessage.AppendText("Scanner " & i & " serial: " & Scanner.Serial & vbCrLf)
            SelectedTag = Scanner.ScannerType
            SelectedScannerSerial = Scanner.ID
            GetScannerTypeString(SelectedTag, Text)
            ' The label has the form "index: type ID", for example "0: SFR300 " followed by the
            ' scanner ID.
            Text = i & ": " & Text & " " & SelectedScannerSerial
            teScannerList.Text = Text
        Next
        If ScannerDivider > 0 Then
            GetCurrentScannerSettings()
        End If
    End Sub
    ''' <summary>
    ''' Raised by the manager after InitScanner subscribes; both connect and disconnect rebuild the
    ''' list from the current device set.
    ''' </summary>
    Private Sub ScannerEvent(ByVal sender As Object, ByVal e As Suprema.UFScannerManagerScannerEventArgs)
        If (e.SensorOn = True) Then
            UpdateScannerList()
        Else
            UpdateScannerList()
        End If
    End Sub

    Private Sub btnInit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScannerInit.Click
        InitScanner()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScannerUpdate.Click
        UpdateScanner()
    End Sub

    Private Sub btnUninit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScannerUninit.Click
        UninitScanner()
    End Sub

    Private Delegate Sub _UpdatePictureBox(ByRef pbox As DevExpress.XtraEditors.PictureEdit, ByRef image As Bitmap)
    ''' <summary>
    ''' When called from a thread other than the control's, it re-queues itself on the form's UI
    ''' thread with BeginInvoke and returns without waiting; otherwise it sets the image directly.
    ''' </summary>
    Public Sub UpdatePictureBox(ByRef pbox As DevExpress.XtraEditors.PictureEdit, ByRef image As Bitmap)
        If pbox.InvokeRequired Then
            Dim _Delegate As New _UpdatePictureBox(AddressOf UpdatePictureBox)
            Dim args() As Object = Nothing
            ReDim args(1)
            args(0) = pbox
            args(1) = image
            Me.BeginInvoke(_Delegate, args)
        Else
            pbox.Image = image
        End If
    End Sub

    ''' <summary>
    ''' Runs a blocking capture loop on the UI thread. In mode 0, one accepted capture goes into
    ''' m_template1. In mode 1, a second accepted capture goes into m_template2 after the finger is
    ''' lifted. A low-quality capture repeats into the same buffer, and an Extract error refreshes
    ''' the scanner and retries. A failed CaptureSingleImage ends the handler without saving.
    ''' </summary>
    Private Sub btnEnroll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnroll.Click 'add finger
        Dim fingerOnTime As Long
        Dim lngOption As Long
        Dim quality As Integer
        Dim fingerNumber As Integer

        Dim Scanner As Suprema.UFScanner = Nothing
        quality = 0
        fingerNumber = 0
        pbImageFrame.Image = My.Resources.Fingerprint
        ' Runs a fresh Init on every click; InitScanner removes the handler before adding it, so
        ' repeated clicks do not stack event subscriptions.
        InitScanner()
        If Not (GetCurrentScanner(Scanner)) Then
            Return
        End If
        Scanner.nTemplateType = 2001
        fingerNumber = 2
        fingerOnTime = 0
        Me.Refresh()
        Scanner.ClearCaptureImageBuffer()
        tbxMessage.AppendText("Place a Finger" & vbCrLf)
        ' The modal message must be dismissed before the first capture starts.
        MsgBox(msg9601, vbInformation, "VantagePoint")
        While True
            ' CaptureSingleImage waits for a finger up to the scanner's timeout; any nonzero
            ' status exits the handler and leaves earlier captures unsaved.
            Dim Status As Suprema.UFS_STATUS = Scanner.CaptureSingleImage()
            If (Status <> 0) Then
                Suprema.UFScanner.GetErrorString(Status, m_strError)
                tbxMessage.AppendText("UFScanner CaptureSingleImage: " & m_strError & vbCrLf)
                MsgBox(msg9600, vbExclamation, "VantagePoint")
                Exit Sub
            End If
            ' m_template_num starts at 0, so the first enrollment passes this check; after one
            ' success it is 1, and any later click in the same form instance stops here after
            ' capturing.
            If (m_template_num + 1 = 2) Then
                tbxMessage.AppendText("Template memory is full" & vbCrLf)
                MsgBox(msg9504, vbExclamation, "VantagePoint")
                Exit Sub
            End If

            ' fingerOnTime selects the target buffer: 0 means the first capture and 1 means the
            ' second, both in slot m_template_num.
            If fingerOnTime = 0 Then
                Status = Scanner.Extract(m_template1(m_template_num), m_template_size1(m_template_num), quality)
            Else
                Status = Scanner.Extract(m_template2(m_template_num), m_template_size2(m_template_num), quality)
            End If
            DrawCapturedImage(Scanner)
            If Status = 0 Then
                ' With the default threshold of 40, a capture scored 35 is rejected; fingerOnTime
                ' stays the same, so the next pass overwrites the same buffer.
                If quality < m_quality Then
                    tbxMessage.AppendText("Too low quality [Q:" & CStr(quality) & "]" & vbCrLf)
                    MsgBox(msg9605 & " [Q:" & CStr(quality) & "]" & vbCrLf & msg9606, vbExclamation, "VantagePoint")
                Else
                    m_UserID(m_template_num) = gPersonID
                    fingerOnTime = fingerOnTime + 1
                    tbxMessage.AppendText("Enrollment is succeed (No." & CStr(m_template_num) & ") [Q:" & CStr(quality) & "]" & vbCrLf)
                    ' In mode 1 the first success leaves fingerOnTime at 1 and falls through to
                    ' the wait for finger removal; the second success reaches 2 and ends the loop.
                    If rgEnrollMode.SelectedIndex = 0 Then
                        m_template_num = m_template_num + 1
                        Exit While
                    ElseIf rgEnrollMode.SelectedIndex = 1 And fingerOnTime = 2 Then
                        m_template_num = m_template_num + 1
                        Exit While
                    Else
                        tbxMessage.AppendText("Remove finger" & vbCrLf)
                        ' function wait finger removal
                        While True
                            lngOption = CLng(Scanner.IsFingerOn)
                            If lngOption = 0 Then
                                tbxMessage.AppendText("Place a finger" & vbCrLf)
                                MsgBox(msg9603, vbInformation, "VantagePoint")
                                Exit While
                            End If
                        End While
                    End If
                End If
            Else
                Suprema.UFScanner.GetErrorString(Status, m_strError)
                tbxMessage.AppendText("UFScanner Extract: " & m_strError & vbCrLf)
                MsgBox(msg9600 & vbCrLf & "UFScanner Extract: " & m_strError, vbExclamation, "VantagePoint")
                ' Re-detects scanners and loops back to capture again instead of leaving the
                ' handler.
                UpdateScanner()
            End If
        End While
        ' Write Fingerprint into database 
        Dim strModel As String = CheckFingerprintDeviceType()
        ' The loop ends only after an accepted capture, so fingerOnTime is at least 1 here;
        ' whether anything is saved depends on the enabled reader model matching one of the three
        ' names.
        If (fingerOnTime > 0) And (strModel = itm2011 Or strModel = itm2012 Or strModel = itm2013) Then
            SaveFingerprintData(gPersonID, gIDRF, gEnrollNumber, gPassword)
            MsgBox(msg9000, vbInformation, "VantagePoint")
            ' After a successful save the scanner is released and the form closes; otherwise an
            ' error is shown and the form stays open.
            UninitScanner()
            Me.Close()
        Else
            MsgBox(msg9600, vbExclamation, "VantagePoint")
        End If
    End Sub

    'Save FingerprintData
    Private Sub SaveFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNo As String, ByVal paPassword As String)
        Dim M1 As Integer, M2 As Integer

        Dim strTemplate As String = ""

        Dim strDeviceType As String = CheckFingerprintDeviceType()
        ' Text format: each byte of the full 384-byte buffers becomes three decimal digits, for
        ' example 7 becomes "007" and 255 stays "255". Each buffer is written twice, so the string
        ' holds 4 × 384 × 3 = 4608 characters.
        If strDeviceType = itm2011 Or strDeviceType = itm2012 Then

            Dim i As Int32
            For i = 0 To m_template1(0).Length - 1
                strTemplate += Strings.Right("000" & m_template1(0)(i).ToString, 3)
            Next
            For i = 0 To m_template1(0).Length - 1
                strTemplate += Strings.Right("000" & m_template1(0)(i).ToString, 3)
            Next

            For i = 0 To m_template2(0).Length - 1
                strTemplate += Strings.Right("000" & m_template2(0)(i).ToString, 3)
            Next

            For i = 0 To m_template2(0).Length - 1
                strTemplate += Strings.Right("000" & m_template2(0)(i).ToString, 3)
            Next


            ' Each checksum is the sum of the bytes up to the extracted length. With Visual
            ' Basic's default integer overflow checks, a total above 65535 raises
            ' OverflowException.
            Dim f1 As UInt16
            Dim f2 As UInt16
            For i = 0 To m_template_size1(0) - 1
                f1 += m_template1(0)(i)
            Next

            For i = 0 To m_template_size2(0) - 1
                f2 += m_template2(0)(i)
            Next

            M1 = f1
            M2 = f2

            Dim V1 As String
            Dim V2 As String

            ' A flag is "1" when its checksum is nonzero; when no second capture was taken, size 0
            ' gives a sum of 0 and so flag "0".
            V1 = IIf(M1 = 0, "0", "1")
            V2 = IIf(M2 = 0, "0", "1")

            Dim strSQL As String = ""

            ' The person's existing row is deleted before the insert, keeping one row per
            ' PersonID; the two statements do not share a transaction.
            strSQL = "DELETE FROM Data_Person_Fingerprint_BS"
            ' Doubling single quotes keeps an apostrophe in an ID inside the N'...' literal.
            strSQL += " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
            CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

            strSQL = "INSERT INTO Data_Person_Fingerprint_BS"
            strSQL += "(PersonID, IDRF, EnrollNo, Password, FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2, FingerprintTemplateCheckSum2, FingerprintTemplate, FingerMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL += " VALUES("
            strSQL += "N'" & Replace(paPersonID, "'", "''") & "',"
            strSQL += "N'" & Replace(paIDRF, "'", "''") & "',"
            strSQL += "N'" & Replace(paEnrollNo, "'", "''") & "',"
            strSQL += "N'" & Replace(paPassword, "'", "''") & "',"
            strSQL += "N'" & V1 & "',"
            strSQL += "N'" & M1 & "',"
            strSQL += "N'" & V2 & "',"
            strSQL += "N'" & M2 & "',"
            strSQL += "N'" & strTemplate & "',"
            strSQL += "N'" & "" & "',"
            ' The local time is stored as text in yyyy-MM-dd HH:mm:ss form.
            strSQL += "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL += "N'" & Replace(CyteTecon.Common.gLoginID, "'", "''") & "',"
            strSQL += "N'" & "127.0.0.1" & "')"

            CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)
        ElseIf strDeviceType = itm2013 Then
            ' 3XXX BS2 Bio-Reader
            Dim I1(-1) As Byte
            Dim I2(-1) As Byte

            ' 0 - Right Thb
            ' 1 - Right Idx 
            ' 2 - Right Mid 
            ' 3 - Right Rng 
            ' 4 - Right Ltl 
            ' 5 - Left Thb 
            ' 6 - Left Idx 
            ' 7 - Left Mid 
            ' 8 - Left Rng 
            ' 9 - Left Ltl 
            ' 10 - Right 2nd Thb 
            ' 11 - Right 2nd Idx 
            ' 12 - Right 2nd Mid 
            ' 13 - Right 2nd Rng
            ' 255 - non Fp 0xff 255 

            Array.Resize(I1, m_template1(0).Length + m_template1(0).Length)
            ' BS2 format: each 384-byte buffer is written twice in a row into a 768-byte array
            ' that is stored as binary data.
            m_template1(0).CopyTo(I1, 0)
            m_template1(0).CopyTo(I1, m_template1(0).Length)

            Array.Resize(I2, m_template2(0).Length + m_template2(0).Length)
            m_template2(0).CopyTo(I2, 0)
            m_template2(0).CopyTo(I2, m_template2(0).Length)

            Dim Sql As String = ""
            ' userID is a fixed 32-byte field: the UTF-8 bytes of the enroll number go at the
            ' start and the rest stay zero; more than 32 bytes makes CopyTo throw
            ' ArgumentException.
            Dim userID(31) As Byte : System.Text.Encoding.UTF8.GetBytes(paEnrollNo).CopyTo(userID, 0)
            Sql = "DELETE FROM Data_Person_Fingerprint_BS2Fingerprint"
            Sql += " WHERE userID = ?"
            ' The delete runs on the shared connection outside the transaction that follows, and
            ' it uses a positional ? parameter as OleDb requires.
            Dim del As New OleDb.OleDbCommand(Sql, CyteTecon.DatabaseHelper.gDatabaseConnection)
            del.Parameters.AddWithValue("@userID", userID) : del.ExecuteNonQuery()

            ' The shared connection must already be open for BeginTransaction to work.
            Dim tra As OleDb.OleDbTransaction = CyteTecon.DatabaseHelper.gDatabaseConnection.BeginTransaction()
            Dim cmd As New OleDb.OleDbCommand("INSERT INTO Data_Person_Fingerprint_BS2Fingerprint (userID, fingerIndex, flag, data, templateFormat) VALUES (?, ?, ?, ?, ?)", CyteTecon.DatabaseHelper.gDatabaseConnection, tra)
            ' Finger 1 under index 0 and, when scanned, finger 2 under index 1, with flag and format both 0.
            Dim nRows As Integer = 0
            ' Inserts one row, or two when a second capture exists. nRows also serves as
            ' fingerIndex: the first insert uses 0 and, after it reports 1 row, the second uses 1.
            For Each fingerData As Byte() In If(m_template_size2(0) > 0, {I1, I2}, {I1})
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@userID", userID)
                cmd.Parameters.AddWithValue("@fingerIndex", nRows)
                cmd.Parameters.AddWithValue("@flag", 0)
                cmd.Parameters.AddWithValue("@data", fingerData)
                cmd.Parameters.AddWithValue("@templateFormat", 0)
                nRows += cmd.ExecuteNonQuery()
            Next
            ' When no row was inserted, the transaction is rolled back; any row count of 1 or more
            ' commits.
            If nRows < 1 Then
                tra.Rollback()
            Else
                tra.Commit()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads the enabled readers ordered by FingerprintDeviceID and returns the model of the last
    ''' row read, which is the highest ID; with no enabled reader it returns "". Each enrollment
    ''' calls it twice.
    ''' </summary>
    Public Function CheckFingerprintDeviceType() As String
        Dim strSQL As String = ""
        Dim drRow As OleDb.OleDbDataReader
        Cursor.Current = Cursors.WaitCursor

        CheckFingerprintDeviceType = ""
        ' Ensure Fingerprint Reader Type
        strSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
        strSQL += " WHERE ReaderEnable = N'1'"
        strSQL += " ORDER BY FingerprintDeviceID ASC"
        drRow = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        While drRow.Read
            CheckFingerprintDeviceType = drRow("FingerprintModel").ToString
        End While
        drRow.Close()
        Cursor.Current = Cursors.Default
    End Function


    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        ' Any exception from Uninit or Close is swallowed, so the link never raises an error.
        Try
            UninitScanner()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts the manager; on failure it logs the error and returns before subscribing to events or
    ''' touching any scanner.
    ''' </summary>
    Friend Sub InitScanner()
        Cursor.Current = Cursors.WaitCursor
        Dim Status As Suprema.UFS_STATUS = m_ScannerManager.Init()
        Cursor.Current = Me.Cursor
        If Status = 0 Then
            tbxMessage.AppendText("UFScanner Init: OK" & vbCrLf)
        Else
            Suprema.UFScanner.GetErrorString(Status, m_strError)
            tbxMessage.AppendText("UFScanner Init: " & m_strError & vbCrLf)
            Return
        End If
        ' Removing the handler first keeps exactly one subscription, because this method runs on
        ' Load and again on every enroll click.
        RemoveHandler m_ScannerManager.ScannerEvent, AddressOf ScannerEvent
        AddHandler m_ScannerManager.ScannerEvent, AddressOf ScannerEvent
        Dim ScannersCount As Integer = CInt(m_ScannerManager.Scanners.Count)
        tbxMessage.AppendText("UFScanner GetScannerNumber: " & ScannersCount & vbCrLf)
        UpdateScannerList()
        m_nType = 0

        Dim Scanner As Suprema.UFScanner = Nothing
        If Not (GetCurrentScanner(Scanner)) Then
            Return
        End If
        ' Sets the template type on scanner 0 each time; btnEnroll_Click sets the same value
        ' again.
        Scanner.nTemplateType = 2001
    End Sub
    Private Sub UpdateScanner()
        Cursor.Current = Cursors.WaitCursor
        ' Re-detects connected scanners and, on success, rebuilds the list and reloads the
        ' settings of scanner 0.
        Dim Status As Suprema.UFS_STATUS = m_ScannerManager.Update()
        Cursor.Current = Me.Cursor
        If Status = 0 Then
            tbxMessage.AppendText("UFScanner Update: OK" & vbCrLf)
            UpdateScannerList()
        Else
            Suprema.UFScanner.GetErrorString(Status, m_strError)
            tbxMessage.AppendText("UFScanner Update: " & m_strError & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' On success, it detaches the scanner event and clears the list; the image is cleared either
    ''' way. After a successful enrollment it runs once in the handler and again from FormClosing,
    ''' and the second result is logged too.
    ''' </summary>
    Private Sub UninitScanner()
        Cursor.Current = Cursors.WaitCursor
        Dim Status As Suprema.UFS_STATUS = m_ScannerManager.Uninit()
        Cursor.Current = Me.Cursor
        If Status = 0 Then
            tbxMessage.AppendText("UFScanner Uninit: OK" & vbCrLf)
            RemoveHandler m_ScannerManager.ScannerEvent, AddressOf ScannerEvent
            teScannerList.Text = ""
        Else
            Suprema.UFScanner.GetErrorString(Status, m_strError)
            tbxMessage.AppendText("UFScanner Uninit: " & m_strError & vbCrLf)
        End If
        pbImageFrame.Image = Nothing
    End Sub

End Class
