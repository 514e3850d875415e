Imports DevExpress.XtraEditors
Imports CyteTecon.SupremaSDK
Imports Suprema
Imports CyteTecon.FingerprintReader
Imports CyteTecon
Imports System.IO
Imports System.IO.Path
Imports DevExpress.Utils

Partial Public Class FingerprintManagementTSG
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Local Variable"
    Private msg1621 As String                       '=>Sorry, Cannot get fingerprint template.
    Private msg1702 As String                       '=>The all data for IDPAC was downloaded successful.
    Private msg1703 As String                       '=>All fingerprint data was initialized successful.
    Private msg1704 As String                       '=>Registeration fingerprint is successful.
    Private msg0901 As String                       '=>Loading Data
    Private msg0904 As String                       '=>Loading. Please wait
    Private msg8011 As String                       '=>Are you sure to delete all fingerprint data?          
    Private msg8012 As String                       '=>Also, All fingerprint data will be initialized.\n Do you want to download the all data for IDPAC?
    Private itmAll As String                        '=>All
    Private itm2001 As String                       '=>ZENMELIN2001
    Private itm2002 As String                       '=>ZENMELIN2002
    Private itm2003 As String                       '=>ZENMELIN2003

    Private msg9201 As String                       '=>Please wait.  The project uploading process is running.
    Private itm9201 As String                       '=>Uploading
    Private itm9203 As String                       '=>Filtering ... 
#End Region

#Region "Delete All Fingerprint data"
    ''' <summary>
    ''' Asks first, then rebuilds in a fixed order: it creates missing cardholder rows, calls
    ''' DeleteAllEnrollData, and calls SetAllEnrollData only if the delete returned True. The
    ''' success message (msg1702) appears only when both calls return True. Answering No leaves all
    ''' data untouched.
    ''' </summary>
    Private Sub btSetAllEnrollData_Click(sender As System.Object, e As System.EventArgs) Handles btSetAllEnrollData.Click
        Dim iResult As Microsoft.VisualBasic.MsgBoxResult
        Dim bResult As Boolean

        iResult = MsgBox(msg8012, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If iResult = MsgBoxResult.Yes Then
            ' This runs before the delete so that every cardholder whose IDRFUSE is '1' already
            ' has a Data_Person_Fingerprint_TSG row, with an enroll number, when the enroll data
            ' is written again.
            CheckAndMakeCardholderDataForFingerprintDevice()
            '1. delete all enroll data
            bResult = DeleteAllEnrollData()
            If bResult = True Then
                bResult = SetAllEnrollData()        '=>Set All Enroll Data 
                '2. Write all enroll data
                If bResult = True Then
                    MsgBox(msg1702, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the delete-only path. Unlike the set-all button, it creates no cardholder rows and
    ''' writes nothing back afterwards.
    ''' </summary>
    Private Sub btDeleteAllEnrollData_Click(sender As System.Object, e As System.EventArgs) Handles btDeleteAllEnrollData.Click
        Dim iResult As Microsoft.VisualBasic.MsgBoxResult
        Dim bResult As Boolean

        iResult = MsgBox(msg8011, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If iResult = MsgBoxResult.Yes Then
            bResult = DeleteAllEnrollData()
            If bResult = True Then
                MsgBox(msg1703, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
            End If
        End If
    End Sub
#End Region

#Region "Local Subroutine"
    ''' <summary>
    ''' Fills in a placeholder fingerprint row for every cardholder flagged IDRFUSE = '1'. A COUNT
    ''' query decides whether any work is needed and sets the progress total. A second query walks
    ''' the same rows, ordered by person and index, and hands each one to
    ''' SaveDefaultCardHolderFingerData. Every call passes IDIndex "1" together with the row's own
    ''' IDRF. Rows that already exist are left unchanged, because the save routine inserts only when
    ''' none is found.
    ''' </summary>
    Private Sub CheckAndMakeCardholderDataForFingerprintDevice()
        Dim sSql As String = ""
        Dim oReaderPerson As OleDb.OleDbDataReader
        Dim lPersonCount As Long = 0

        Cursor.Current = Cursors.WaitCursor

        '=>Check by Cardholder
        sSql = " SELECT       COUNT(dbo.Data_Person_Cardholder.IDRF) AS CHRCOUNT"
        sSql = sSql & " FROM Data_Person INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
        sSql = sSql & " WHERE Data_Person_Cardholder.IDRFUSE = N'1'"
        oReaderPerson = DatabaseHelper.cmdExcuteReader(sSql)
        While oReaderPerson.Read
            ' COUNT returns a single row. Its text is converted implicitly to Long, so
            ' lPersonCount ends up holding that total.
            lPersonCount = oReaderPerson.Item("CHRCOUNT").ToString
        End While
        oReaderPerson.Close()
        oReaderPerson = Nothing
        ' When the count is zero, the second query and the wait dialog are skipped entirely.
        If lPersonCount > 0 Then
            Dim sPersonID As String
            Dim sIDRF As String
            Dim sIDPassword As String
            Dim sLastName As String
            Dim sCompanyName As String
            Dim sDepartmentName As String

            Dim iSucRec As Long = 0

            sSql = " SELECT    Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDPassword, Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person_Cardholder.IDRF, Data_Person_Cardholder.IDRFUSE"
            sSql = sSql & " FROM Data_Person INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
            sSql = sSql & " WHERE Data_Person_Cardholder.IDRFUSE = N'1'"
            sSql = sSql & " ORDER BY Data_Person.PersonID, Data_Person_Cardholder.IDIndex"
            oReaderPerson = DatabaseHelper.cmdExcuteReader(sSql)

            ' The Using block disposes of the wait dialog as soon as the loop ends. The reader is
            ' closed only after that.
            Using Frm As New WaitDialogForm(msg9201, msg0901 & " - " & itm9201 & "/" & itm9203, New Size(1200, 80))
                While oReaderPerson.Read
                    sPersonID = oReaderPerson.Item("PersonID").ToString
                    sIDRF = oReaderPerson.Item("IDRF").ToString
                    sIDPassword = oReaderPerson.Item("IDPassword").ToString
                    sLastName = oReaderPerson.Item("PersonLastName").ToString
                    sCompanyName = oReaderPerson.Item("CompanyName").ToString
                    sDepartmentName = oReaderPerson.Item("DepartmentName").ToString

                    ' The counter is shown starting from 1. For example, the third record out of
                    ' ten reads "(3/10)" after the person's name, company, department and ID.
                    Frm.Caption = msg0904 & " (" & sLastName & "/" & sCompanyName & "/" & sDepartmentName & "/" & sPersonID & ") - (" & iSucRec + 1 & "/" & lPersonCount & ")"
                    SaveDefaultCardHolderFingerData(sPersonID, "1", sIDRF)
                    iSucRec = iSucRec + 1
                End While
            End Using
            oReaderPerson.Close()
            oReaderPerson = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Reports whether a fingerprint row exists for the person and index currently typed in
    ''' tbEmployeeID and tbIDIndex. A Nothing result from the scalar query counts as no row.
    ''' </summary>
    Private Function GetExistID() As Boolean
        Dim sSql As String
        Dim obj As Object = Nothing

        sSql = "SELECT * FROM Data_Person_Fingerprint_TSG"
        ' Single quotes in the typed values are doubled so that a value such as O'Neil stays
        ' inside the N'...' literal.
        sSql = sSql & " WHERE PERSONID = N'" & Replace(tbEmployeeID.Text, "'", "''") & "' AND IDIndex = N'" & Replace(tbIDIndex.Text, "'", "''") & "'"
        obj = DatabaseHelper.cmdExcuteScalar(sSql)
        If obj Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns the stored EnrollNo for the person and index in the text boxes, or "0" when the
    ''' query yields nothing.
    ''' </summary>
    Private Function GetEnrollID() As String
        Dim sID As String
        Dim sSql As String
        Dim obj As Object = Nothing

        sSql = "SELECT EnrollNo FROM Data_Person_Fingerprint_TSG "
        sSql = sSql & " WHERE PERSONID = N'" & Replace(tbEmployeeID.Text, "'", "''") & "' AND IDIndex = N'" & Replace(tbIDIndex.Text, "'", "''") & "'"
        obj = DatabaseHelper.cmdExcuteScalar(sSql)
        If obj = Nothing Then
            sID = "0"
        Else
            sID = obj.ToString
        End If
        Return sID
    End Function

    ''' <summary>
    ''' Proposes the next enroll number as the table's highest EnrollNo plus one. For example, if
    ''' the current maximum is 41, it returns "42".
    ''' </summary>
    Private Function GetEnrollMaxID() As String
        Dim sID As String
        Dim sSql As String
        Dim obj As Object = Nothing
        Dim sCnt As String = "0"

        sSql = "SELECT MAX(EnrollNo) FROM Data_Person_Fingerprint_TSG"
        obj = DatabaseHelper.cmdExcuteScalar(sSql)
        ' An empty table makes MAX return NULL, and DBNull turns into an empty string. A Nothing
        ' result throws on ToString and is caught. In both cases the count falls back to "0", so
        ' the first number handed out is "1".
        Try
            sCnt = obj.ToString
            If sCnt = "" Then
                sCnt = "0"
            End If
        Catch ex As Exception
            sCnt = "0"
        End Try

        ' CInt(sCnt) + 1 is an Integer and is converted implicitly to the String return value.
        sID = CInt(sCnt) + 1
        Return sID
    End Function


    ''' <summary>
    ''' Refills both reader lists from the database. The single-device list holds only real readers.
    ''' The batch list gets the "All" item first, so index 0 means every device there but means the
    ''' first reader in the single list.
    ''' </summary>
    Private Sub LoadFingerprintDevice()
        Dim oReaderReader As OleDb.OleDbDataReader
        Dim sFilter As String = ""

        Cursor.Current = Cursors.WaitCursor
        cbeFingerprintDevice.Properties.Items.Clear()
        cbeFingerprintDeviceBatch.Properties.Items.Clear()

        sFilter = "SELECT * FROM System_Device_Reader_Fingerprint"
        ' Only enabled readers whose FingerprintModel matches one of the three model texts held in
        ' itm2001 to itm2003 are listed. They are ordered by FingerprintDeviceID, so the list
        ' order follows device IDs.
        sFilter = sFilter & " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2001 & "' OR FingerprintModel = N'" & itm2002 & "' OR FingerprintModel = N'" & itm2003 & "')"
        sFilter = sFilter & " ORDER BY FingerprintDeviceID ASC"
        oReaderReader = DatabaseHelper.cmdExcuteReader(sFilter)

        cbeFingerprintDeviceBatch.Properties.Items.Add(itmAll) 'All
        While oReaderReader.Read
            cbeFingerprintDevice.Properties.Items.Add(oReaderReader.Item("ReaderName").ToString)
            cbeFingerprintDeviceBatch.Properties.Items.Add(oReaderReader.Item("ReaderName").ToString)

        End While
        oReaderReader.Close()
        ' Any failure while setting index 0 is swallowed so that loading can finish. The batch
        ' list is set second, so a failure on the single list skips the batch selection as well.
        Try
            cbeFingerprintDevice.SelectedIndex = 0
            cbeFingerprintDeviceBatch.SelectedIndex = 0
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Makes sure a person/index pair has a fingerprint row, without touching one that already
    ''' exists. When the pair has no row, it inserts a placeholder with both use flags "0", empty
    ''' templates, and the next EnrollNo. The timestamp and login are recorded as in
    ''' SaveFingerprintData.
    ''' </summary>
    Public Sub SaveDefaultCardHolderFingerData(ByVal paPersonID As String, ByVal paIDIndex As String, ByVal paIDRF As String)
        Dim sEnrollNumber As String
        Dim sFingerprintUse1 As String
        Dim sFingerprintUse2 As String
        Dim sFingerprintTemplate1 As String
        Dim sFingerprintTemplate2 As String
        Dim sSql As String

        sFingerprintTemplate1 = ""
        sFingerprintTemplate2 = ""
        Dim obj As Object = Nothing

        sSql = "SELECT * FROM Data_Person_Fingerprint_TSG"
        sSql = sSql & " WHERE PERSONID = N'" & Replace(paPersonID, "'", "''") & "' AND IDIndex = N'" & Replace(paIDIndex, "'", "''") & "'"
        obj = DatabaseHelper.cmdExcuteScalar(sSql)
        If obj Is Nothing Then
            Dim sCnt As String
            sCnt = "0"
            sSql = "SELECT MAX(EnrollNo) FROM Data_Person_Fingerprint_TSG"
            obj = DatabaseHelper.cmdExcuteScalar(sSql)
            Try
                sCnt = obj.ToString
                If sCnt = "" Then
                    sCnt = "0"
                End If
            Catch ex As Exception
                sCnt = "0"
            End Try
            ' The enroll number follows the same MAX plus one rule as GetEnrollMaxID. For example,
            ' a maximum of 41 gives "42", and a NULL maximum gives "1".
            sEnrollNumber = CInt(sCnt) + 1
            sFingerprintUse1 = "0"
            sFingerprintUse2 = "0"
            sFingerprintTemplate1 = ""
            sFingerprintTemplate2 = ""

            ' Any row for the pair is cleared before the insert, the same way SaveFingerprintData
            ' does it, so the pair can never end up with two rows.
            sSql = "DELETE FROM Data_Person_Fingerprint_TSG"
            sSql = sSql & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "' AND IDIndex = N'" & Replace(paIDIndex, "'", "''") & "'"
            DatabaseHelper.cmdExcuteNonQuery(sSql)

            sSql = "INSERT INTO Data_Person_Fingerprint_TSG"
            sSql = sSql & "(PersonID, IDIndex, IDRF, EnrollNo, FingerprintUse1, FingerTemplate1, FingerprintUse2, FingerTemplate2, FingerMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            sSql = sSql & " VALUES("
            sSql = sSql & "N'" & Replace(paPersonID, "'", "''") & "',"
            sSql = sSql & "N'" & Replace(paIDIndex, "'", "''") & "',"
            sSql = sSql & "N'" & Replace(paIDRF, "'", "''") & "',"
            sSql = sSql & "N'" & sEnrollNumber & "',"
            sSql = sSql & "N'" & sFingerprintUse1 & "',"
            sSql = sSql & "N'" & sFingerprintTemplate1 & "',"
            sSql = sSql & "N'" & sFingerprintUse2 & "',"
            sSql = sSql & "N'" & sFingerprintTemplate2 & "',"
            sSql = sSql & "N'',"
            ' The timestamp is local time, written as year-month-day followed by 24-hour time.
            sSql = sSql & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            sSql = sSql & "N'" & Replace(gLoginID, "'", "''") & "',"
            ' LastUpdateIP is always written as the loopback literal, not the client's real
            ' address.
            sSql = sSql & "N'127.0.0.1')"
            DatabaseHelper.cmdExcuteNonQuery(sSql)
        End If
    End Sub


    ''' <summary>
    ''' Ends any running copy of the external enrollment program, then starts a fresh one. It passes
    ''' the login ID, the login password and the enroll number as space-separated arguments. The
    ''' method does not wait for the program, and nothing here reads or saves its result.
    ''' </summary>
    Private Sub RegisterFingerprintDataByIB()
        Dim procs() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName("ZENMELINFingerprintEnrollmentTSG")

        ' Errors from Kill or Close are ignored, for example when an instance has already exited
        ' between listing and killing.
        For Each proc1 As System.Diagnostics.Process In procs
            Try
                proc1.Kill()
                proc1.Close()
            Catch
            End Try
        Next

        Dim myInfo As New System.Diagnostics.ProcessStartInfo(Application.StartupPath & "\ZENMELINFingerprintEnrollmentTSG.exe")
        myInfo.WindowStyle = ProcessWindowStyle.Normal
        myInfo.Arguments = gLoginID & " " & gLoginPassword & " " & tbEnrollNumber.Text
        System.Diagnostics.Process.Start(myInfo)
    End Sub


    ''' <summary>
    ''' Runs an external capture program for the current enroll number and waits for it to exit. It
    ''' then reads up to two template files, one from each template folder, and turns each into a
    ''' string of three-digit decimal values. If at least one template was read, it saves the
    ''' record. In every case it reloads the record from the database at the end.
    ''' </summary>
    Private Sub RegisterFingerprintDataByFPS200()
        Dim bFPS200DATA1 As Byte()
        Dim bFPS200DATA2 As Byte()
        Dim sFPS200FP1 As String
        Dim sFPS200FP2 As String
        Dim i As Integer

        Dim procs() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName("FPS-200")
        For Each proc1 As System.Diagnostics.Process In procs
            Try
                proc1.Kill()
                proc1.Close()
            Catch
            End Try
        Next

        Try
            ' File names are the enroll number left-padded to eight digits, so "123" becomes
            ' "00000123.dat". Old files are deleted first so that a file left from an earlier
            ' capture is never read as a new one.
            File.Delete(Application.StartupPath & "\FingerTemplete\" & Strings.Right("00000000" & tbEnrollNumber.Text, 8) & ".dat")
            File.Delete(Application.StartupPath & "\FingerTemplete1\" & Strings.Right("00000000" & tbEnrollNumber.Text, 8) & ".dat")
        Catch
        End Try

        Dim myInfo As New System.Diagnostics.ProcessStartInfo(Application.StartupPath & "\FPS-200.exe")
        Dim myProc As Process
        myInfo.WindowStyle = ProcessWindowStyle.Normal
        myInfo.Arguments = tbEnrollNumber.Text
        myProc = System.Diagnostics.Process.Start(myInfo)
        ' WaitForExit blocks the form's thread until the capture program closes.
        myProc.WaitForExit()

        ' A second sweep ends any instance still running after the first one exits, so the next
        ' capture starts clean.
        procs = System.Diagnostics.Process.GetProcessesByName("FPS-200")
        For Each proc1 As System.Diagnostics.Process In procs
            Try
                proc1.Kill()
                proc1.Close()
            Catch
            End Try
        Next

        Try
            ' A missing, unreadable or zero-length file leaves bFPS200DATA1 as Nothing. That
            ' clears finger 1 below.
            bFPS200DATA1 = File.ReadAllBytes(Application.StartupPath & "\FingerTemplete\" & Strings.Right("00000000" & tbEnrollNumber.Text, 8) & ".dat")
            If bFPS200DATA1.Length = 0 Then
                bFPS200DATA1 = Nothing
            End If
        Catch
            bFPS200DATA1 = Nothing
        End Try
        If bFPS200DATA1 IsNot Nothing Then
            sFPS200FP1 = ""
            ' Bytes 0 to 1415 are each written as three digits, so byte 7 becomes "007" and 255
            ' stays "255". The 1416 bytes therefore make a 4248-character string, and any bytes
            ' after index 1415 are ignored.
            For i = 0 To 1415
                sFPS200FP1 = sFPS200FP1 & Format(bFPS200DATA1(i), "000")
            Next
            teFingerprint1.Text = sFPS200FP1
            ceEnrFingerprint1.Checked = True
        Else
            teFingerprint1.Text = ""
            ceEnrFingerprint1.Checked = False
        End If

        Try
            bFPS200DATA2 = File.ReadAllBytes(Application.StartupPath & "\FingerTemplete1\" & Strings.Right("00000000" & tbEnrollNumber.Text, 8) & ".dat")
            If bFPS200DATA2.Length = 0 Then
                bFPS200DATA2 = Nothing
            End If
        Catch
            bFPS200DATA2 = Nothing
        End Try
        If bFPS200DATA2 IsNot Nothing Then
            sFPS200FP2 = ""
            For i = 0 To 1415
                sFPS200FP2 = sFPS200FP2 & Format(bFPS200DATA2(i), "000")
            Next
            teFingerprint2.Text = sFPS200FP2
            ceEnrFingerprint2.Checked = True
        Else
            teFingerprint2.Text = ""
            ceEnrFingerprint2.Checked = False
        End If

        ' The save step is reached only when at least one file was read. Reading a file also set
        ' its checkbox, and SaveFingerprintData relies on those checkboxes.
        If bFPS200DATA1 Is Nothing And bFPS200DATA2 Is Nothing Then
            MsgBox(msg1621, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
        Else
            If ceEnrFingerprint1.Checked = False And ceEnrFingerprint2.Checked = False Then
                MsgBox(msg1621, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
            Else
                ' SaveFingerprintData takes the templates and flags from the controls just filled.
                ' The card number in tbCardNo is stored as the IDRF.
                SaveFingerprintData(tbEmployeeID.Text, tbIDIndex.Text, tbCardNo.Text, tbEnrollNumber.Text)
                MsgBox(msg1704, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
            End If
        End If
        ' The record is reloaded from the database whether the save ran or not, so the controls
        ' show what is actually stored.
        LoadFingerprintData(tbEmployeeID.Text, tbIDIndex.Text, tbCardNo.Text)
    End Sub

    ''' <summary>
    ''' Looks up the selected reader's ID, IP and port by name. It writes them, with the enroll
    ''' number, into an info file for an external scanner program, runs that program and waits for
    ''' it. It then reads back one text template named after the enroll number. Only finger 1 can be
    ''' enrolled this way.
    ''' </summary>
    Private Sub RegisterFingerprintDataByLumidigm()
        Dim oReader As OleDb.OleDbDataReader
        Dim sSql As String = ""
        Dim sFingerprintDeviceID As String
        Dim sFingerprintDevice As String
        Dim sFingerprintDeviceIP As String
        Dim sFingerprintDevicePort As String
        Dim sFingerprintDeviceName As String
        Dim iEnrollNo As Integer
        Dim strPath As String
        Dim sSDKFingerprintTemplate1 As String
        Dim myInfo As System.Diagnostics.ProcessStartInfo
        Dim myProc As Process

        sFingerprintDeviceID = ""
        sFingerprintDevice = ""
        sFingerprintDeviceIP = ""
        sFingerprintDevicePort = ""
        sFingerprintDeviceName = ""

        Cursor.Current = Cursors.WaitCursor
        sFingerprintDevice = cbeFingerprintDevice.Text
        ' An empty device selection shows msg1621 and returns before any file or process is
        ' touched.
        If sFingerprintDevice.Trim = "" Then
            MsgBox(msg1621, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            Exit Sub
        End If
        'Get DeviceID by Name
        sSql = "SELECT * FROM System_Device_Reader_Fingerprint"
        sSql = sSql & " WHERE ReaderName = N'" & Replace(sFingerprintDevice, "'", "''") & "'"
        oReader = DatabaseHelper.cmdExcuteReader(sSql)
        ' If several readers share the name, the last row read wins. If none matches, empty
        ' strings are written to the info file.
        While oReader.Read
            sFingerprintDeviceID = oReader.Item("FingerprintDeviceID").ToString
            sFingerprintDeviceName = oReader.Item("ReaderName").ToString
            sFingerprintDeviceIP = oReader.Item("FingerprintIP").ToString
            sFingerprintDevicePort = oReader.Item("FingerprintPort").ToString
        End While
        oReader.Close()
        ' tbEnrollNumber must hold a whole number here. CInt converts it for the file line and the
        ' template file name.
        iEnrollNo = CInt(tbEnrollNumber.Text)

        Dim procs() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName("LumidigmScanner")
        For Each proc1 As System.Diagnostics.Process In procs
            Try
                proc1.Kill()
                proc1.Close()
            Catch
            End Try
        Next

        strPath = Application.StartupPath & "\LumidigmDeviceEnrollInfo.dat"
        ' The info file is deleted first, so the Exists check normally passes and a fresh single
        ' line is written. If the delete fails and the file is still there, its old content stays
        ' in place.
        Try
            File.Delete(strPath)
        Catch
        End Try

        'Create Enroll info file
        If Not File.Exists(strPath) Then
            Using oStreamWriter As StreamWriter = File.CreateText(strPath)
                With oStreamWriter
                    ' The line is pipe-delimited in this order: enroll number, device ID, IP,
                    ' port, and a trailing 0. For example, enroll 42 on device 3 gives
                    ' "42|3|ip|port|0".
                    .WriteLine(iEnrollNo & "|" & sFingerprintDeviceID & "|" & sFingerprintDeviceIP & "|" & sFingerprintDevicePort & "|0")
                End With
            End Using
        End If

        myInfo = New System.Diagnostics.ProcessStartInfo(Application.StartupPath & "\LumidigmScanner.exe")
        myInfo.WindowStyle = ProcessWindowStyle.Normal
        myProc = System.Diagnostics.Process.Start(myInfo)
        myProc.WaitForExit()

        procs = System.Diagnostics.Process.GetProcessesByName("LumidigmScanner")
        For Each proc1 As System.Diagnostics.Process In procs
            Try
                proc1.Kill()
                proc1.Close()
            Catch
            End Try
        Next

        Try
            ' A missing or empty template file leaves the template as "". That unchecks finger 1,
            ' and msg1621 is shown.
            sSDKFingerprintTemplate1 = File.ReadAllText(Application.StartupPath & "\LumidigmTemplates\" & CStr(iEnrollNo) & ".dat")
            If sSDKFingerprintTemplate1.Length = 0 Then
                sSDKFingerprintTemplate1 = ""
            End If
        Catch
            sSDKFingerprintTemplate1 = ""
        End Try

        If sSDKFingerprintTemplate1 <> "" Then
            teFingerprint1.Text = sSDKFingerprintTemplate1
            ceEnrFingerprint1.Checked = True
        Else
            teFingerprint1.Text = ""
            ceEnrFingerprint1.Checked = False
        End If
        ' Finger 2 is always cleared, so the save below stores use "0" and an empty template for
        ' it.
        teFingerprint2.Text = ""
        ceEnrFingerprint2.Checked = False

        If sSDKFingerprintTemplate1 = "" Then
            MsgBox(msg1621, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
        Else
            If ceEnrFingerprint1.Checked = False Then
                MsgBox(msg1621, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
            Else
                SaveFingerprintData(tbEmployeeID.Text, tbIDIndex.Text, tbCardNo.Text, tbEnrollNumber.Text)
                MsgBox(msg1704, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
            End If
        End If
        LoadFingerprintData(tbEmployeeID.Text, tbIDIndex.Text, tbCardNo.Text)
    End Sub

    ''' <summary>
    ''' Replaces the person/index row by deleting it and inserting a new one. The use flags come
    ''' from the checkboxes, and each template is kept only when its flag is "1" and its text box is
    ''' not empty. For example, finger 1 checked with text and finger 2 unchecked stores "1", the
    ''' text, "0" and "".
    ''' </summary>
    Private Sub SaveFingerprintData(ByVal paPersonID As String, ByVal paIDIndex As String, ByVal paIDRF As String, ByVal paEnrollNo As String)
        Dim sFingerprintUse1 As String
        Dim sFingerprintUse2 As String
        Dim sFingerprintTemplate1 As String
        Dim sFingerprintTemplate2 As String
        Dim sSql As String

        sFingerprintTemplate1 = ""
        sFingerprintTemplate2 = ""

        ' IIf returns an Object, and the "1" or "0" is converted implicitly to String.
        sFingerprintUse1 = IIf(ceEnrFingerprint1.Checked = True, "1", "0")
        sFingerprintUse2 = IIf(ceEnrFingerprint2.Checked = True, "1", "0")

        If sFingerprintUse1 = "1" And Not teFingerprint1.Text = "" Then
            sFingerprintTemplate1 = teFingerprint1.Text
        End If
        If sFingerprintUse2 = "1" And Not teFingerprint2.Text = "" Then
            sFingerprintTemplate2 = teFingerprint2.Text
        End If
        sSql = "DELETE FROM Data_Person_Fingerprint_TSG"
        sSql = sSql & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "' AND IDIndex = N'" & Replace(paIDIndex, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(sSql)

        sSql = "INSERT INTO Data_Person_Fingerprint_TSG"
        sSql = sSql & "(PersonID, IDIndex, IDRF, EnrollNo, FingerprintUse1, FingerTemplate1, FingerprintUse2, FingerTemplate2, FingerMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
        sSql = sSql & " VALUES("
        sSql = sSql & "N'" & Replace(paPersonID, "'", "''") & "',"
        sSql = sSql & "N'" & Replace(paIDIndex, "'", "''") & "',"
        sSql = sSql & "N'" & Replace(paIDRF, "'", "''") & "',"
        sSql = sSql & "N'" & Replace(paEnrollNo, "'", "''") & "',"
        sSql = sSql & "N'" & sFingerprintUse1 & "',"
        sSql = sSql & "N'" & Replace(sFingerprintTemplate1, "'", "''") & "',"
        sSql = sSql & "N'" & sFingerprintUse2 & "',"
        sSql = sSql & "N'" & Replace(sFingerprintTemplate2, "'", "''") & "',"
        sSql = sSql & "N'',"
        sSql = sSql & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
        sSql = sSql & "N'" & Replace(gLoginID, "'", "''") & "',"
        sSql = sSql & "N'127.0.0.1')"
        DatabaseHelper.cmdExcuteNonQuery(sSql)

    End Sub


    ''' <summary>
    ''' Clears both template boxes, then fills the form from the stored row for the person and
    ''' index. If no row matches, the templates stay blank, while the other text boxes and
    ''' checkboxes keep their earlier values.
    ''' </summary>
    Public Sub LoadFingerprintData(ByVal paPersonID As String, ByVal paIDIndex As String, ByVal paIDRF As String)
        Dim oReaderData As OleDb.OleDbDataReader
        Dim sSql As String
        Dim sFingerprintTemplate1 As String = ""
        Dim sFingerprintTemplate2 As String = ""

        Cursor.Current = Cursors.WaitCursor

        teFingerprint1.Text = ""
        teFingerprint2.Text = ""
        sSql = "SELECT * FROM Data_Person_Fingerprint_TSG"
        sSql = sSql & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "' AND IDIndex = N'" & Replace(paIDIndex, "'", "''") & "'"
        oReaderData = DatabaseHelper.cmdExcuteReader(sSql)

        While oReaderData.Read
            tbEmployeeID.Text = oReaderData.Item("PersonID").ToString() & ""
            ' The name is looked up separately in Data_Person by the person ID passed in, not by
            ' the value read from the row.
            tbName.Text = CommonFunctions.getFieldValue("PersonLastName", "Data_Person", "PersonID", paPersonID)
            tbCardNo.Text = oReaderData.Item("IDRF").ToString() & ""
            tbIDIndex.Text = oReaderData.Item("IDIndex").ToString() & ""
            tbEnrollNumber.Text = oReaderData.Item("EnrollNo").ToString() & ""
            ' A box is checked only when the column's text is exactly "True", which is how a
            ' Boolean or bit value renders. Any other text leaves it unchecked.
            ceEnrFingerprint1.Checked = IIf(oReaderData.Item("FingerprintUse1").ToString() = "True", True, False)
            ceEnrFingerprint2.Checked = IIf(oReaderData.Item("FingerprintUse2").ToString() = "True", True, False)
            sFingerprintTemplate1 = oReaderData.Item("FingerTemplate1").ToString() & ""
            sFingerprintTemplate2 = oReaderData.Item("FingerTemplate2").ToString() & ""
        End While
        oReaderData.Close()

        ' BeginUpdate and EndUpdate group the two template assignments, so the layout is
        ' recalculated once rather than after each one.
        LayoutControlGroup.BeginUpdate()
        If sFingerprintTemplate1 <> "" Then
            teFingerprint1.Text = sFingerprintTemplate1
        End If
        If sFingerprintTemplate2 <> "" Then
            teFingerprint2.Text = sFingerprintTemplate2
        End If
        LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Turns a digit string into a single card number. The first three characters are a decimal
    ''' site code and the next five a decimal card ID. These become two and four hex digits, are
    ''' joined, and the result is read back as one hex value. For example, "12345678" gives 7B and
    ''' B26E, which makes &amp;H7BB26E = 8106606.
    ''' </summary>
    Private Function Convert125KhzCardData(ByVal paIDRF As String) As String
        Dim sSiteCode As String
        Dim sCardIDHex As String
        Dim sCardNo As String

        sSiteCode = Mid(paIDRF, 1, 3)
        sCardIDHex = Mid(paIDRF, 4, 5)
        ' Strings.Right keeps only the last digits. A site code above 255 loses its high digit, so
        ' 300, which is 12C in hex, becomes 2C. A card ID above 65535 is cut to four digits the
        ' same way.
        sSiteCode = Strings.Right("00" & Hex(CInt(sSiteCode)), 2)
        sCardIDHex = Strings.Right("0000" & Hex(CInt(sCardIDHex)), 4)

        sCardNo = CDec("&H" & sSiteCode & sCardIDHex)
        Return sCardNo
    End Function

#End Region

End Class
