' Sends stored fingerprint enrollment records from the database to networked fingerprint readers,
' and removes them again, for one person or in batch. Each public routine builds a reader query
' and walks its rows in order. For each reader it looks up the connection details by name, drops
' any open session, connects, makes the device call and disconnects, showing progress in a wait
' dialog and reporting per reader in message boxes. SetAllEnrollData calls SetEnrollData once per
' stored fingerprint row and reader, so batch enrollment also passes through the access-right
' filter built there. After ConnectDevice, the device is addressed only through the form-level
' sdkContext and m_DeviceID, so readers are handled one at a time and each connect is preceded by
' DisconnectDevice. A USB button hands the form's fields to a separate enrollment dialog and
' redisplays the stored record afterwards.
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper
Imports System.Data.OleDb
Imports DevExpress.Utils

Partial Public Class FingerprintManagementBioStation2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Connection details for one reader as returned by LoadDeviceConnectionInfo. The routines here
    ''' read only the IP address, port and device type, and an empty IP address makes them skip that
    ''' reader without counting a failure.
    ''' </summary>
    Public Structure DeviceConnectionInfo
        Dim sIPAddress As String
        Dim sPort As Integer
        Dim sDeviceID As Integer
        Dim sDeviceType As Integer
    End Structure

    ''' <summary>
    ''' One person's fingerprint record as returned by LoadFingerprintData and handed to
    ''' ShowFingerprintData. It holds two finger slots, each with a use flag, a template and that
    ''' template's checksum.
    ''' </summary>
    Public Structure UserFingerprintInfo
        Dim sPersonID As String
        Dim sPersonName As String
        Dim sIDRF As String
        Dim sEnrollNo As String
        Dim sPassword As String
        Dim sFingerprintUse1 As Boolean
        Dim sFingerprintUse2 As Boolean
        Dim sFingerprintTemplateChecksum1 As Integer
        Dim sFingerprintTemplateChecksum2 As Integer
        Dim sFingerprintTemplate1 As String
        Dim sFingerprintTemplate2 As String
    End Structure

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside an N'...' literal in the concatenated SQL;
    ''' for example O'Neil becomes O''Neil. No other character is altered.
    ''' </summary>
    Private Shared Function EscapeSqlLiteral(ByVal paValue As String) As String
        Return Replace(paValue, "'", "''")
    End Function

    '/////////////////////////////////////////////////////////
    ' ENROLLMENT FUNCTIONS
    '/////////////////////////////////////////////////////////

    Public Function SetEnrollData(ByVal paEmpID As String, ByVal paEmpName As String, ByVal paCardNo As String, ByVal paEnrollNumber As String, ByVal paPassword As String, ByVal paFingerprintDevice As String, ByVal paFingerReg As Boolean) As Boolean
        ' Enrolls one person on the enabled readers of the itm2013 model that one of the person's
        ' ten access rights covers, narrowed to the named reader unless paFingerprintDevice equals
        ' itmAll. Returns False if any reader could not be connected or rejected the registration.
        ' Either way, the remaining readers are still processed.
        Dim result As Boolean
        Dim reader As OleDbDataReader
        Dim blnResult As Boolean
        Dim blnSuccess As Boolean
        Dim nDeviceName, nStrSQL As String
        Dim strIDAccessRightID1, strIDAccessRightID2, strIDAccessRightID3 As String
        Dim strIDAccessRightID4, strIDAccessRightID5, strIDAccessRightID6 As String
        Dim strIDAccessRightID7, strIDAccessRightID8, strIDAccessRightID9 As String
        Dim strIDAccessRightID10 As String

        nStrSQL = ""
        nDeviceName = ""
        blnSuccess = True

        Cursor.Current = Cursors.WaitCursor
        ' Create an instance of a wait dialog.
        Using wdf As WaitDialogForm = New WaitDialogForm(msg9201 & " - " & paEmpID & " - " & paEmpName & " - " & paFingerprintDevice, msg0901 & " - " & itm9201 & "/" & itm9203, New System.Drawing.Size(1200, 80))

            LoadFingerprintData(paEmpID)

            ' All ten access-right IDs come from the cardholder row matching both the person and
            ' the card number, fetched one column per query with the same WHERE clause.
            strIDAccessRightID1 = getFieldValueWhere("IDAccessRightID1", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID2 = getFieldValueWhere("IDAccessRightID2", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID3 = getFieldValueWhere("IDAccessRightID3", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID4 = getFieldValueWhere("IDAccessRightID4", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID5 = getFieldValueWhere("IDAccessRightID5", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID6 = getFieldValueWhere("IDAccessRightID6", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID7 = getFieldValueWhere("IDAccessRightID7", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID8 = getFieldValueWhere("IDAccessRightID8", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID9 = getFieldValueWhere("IDAccessRightID9", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")
            strIDAccessRightID10 = getFieldValueWhere("IDAccessRightID10", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlLiteral(paEmpID) & "' AND IDRF = N'" & EscapeSqlLiteral(paCardNo) & "'")

            nStrSQL = "SELECT        Data_AccessRight_Detail.AccessRightID, System_Device_Reader_Fingerprint.SystemWorkID, System_Device_Reader_Fingerprint.DeviceID, "
            nStrSQL = nStrSQL & "     System_Device_Reader_Fingerprint.ReaderID, System_Device_Reader_Fingerprint.ReaderEnable, System_Device_Reader_Fingerprint.ReaderName,"
            nStrSQL = nStrSQL & "     System_Device_Reader_Fingerprint.FingerprintModel, System_Device_Reader_Fingerprint.FingerprintDeviceID,"
            nStrSQL = nStrSQL & "     System_Device_Reader_Fingerprint.FingerprintIP, System_Device_Reader_Fingerprint.FingerprintPort"
            nStrSQL = nStrSQL & " FROM"
            nStrSQL = nStrSQL & "     System_Device_Reader_Fingerprint INNER JOIN"
            nStrSQL = nStrSQL & "     Data_AccessRight_Detail ON System_Device_Reader_Fingerprint.SystemWorkID = Data_AccessRight_Detail.SystemWorkID AND "
            nStrSQL = nStrSQL & "     System_Device_Reader_Fingerprint.DeviceID = Data_AccessRight_Detail.DeviceID AND "
            nStrSQL = nStrSQL & "     System_Device_Reader_Fingerprint.ReaderID = Data_AccessRight_Detail.ReaderID"
            nStrSQL = nStrSQL & " WHERE "
            nStrSQL = nStrSQL & "     ReaderEnable = N'1' " & " AND (FingerprintModel = N'" & itm2013 & "')"
            ' Example: if only IDAccessRightID1 and 2 hold A and B, the list reads A, B and eight
            ' empty strings. The clause two lines down then drops detail rows with an empty
            ' AccessRightID, leaving readers granted by A or B. A reader listed under both is
            ' returned once per matching detail row and processed that many times.
            nStrSQL = nStrSQL & "     AND (AccessRightID = N'" & strIDAccessRightID1 & "' OR AccessRightID = N'" & strIDAccessRightID2 & "' OR AccessRightID = N'" & strIDAccessRightID3 & "' OR AccessRightID = N'" & strIDAccessRightID4 & "' OR AccessRightID = N'" & strIDAccessRightID5 & "' OR "
            nStrSQL = nStrSQL & "                 AccessRightID = N'" & strIDAccessRightID6 & "' OR AccessRightID = N'" & strIDAccessRightID7 & "' OR AccessRightID = N'" & strIDAccessRightID8 & "' OR AccessRightID = N'" & strIDAccessRightID9 & "' OR AccessRightID = N'" & strIDAccessRightID10 & "')"
            nStrSQL = nStrSQL & "     AND  AccessRightID <> N''"
            ' When paFingerprintDevice equals itmAll no name condition is added; otherwise only
            ' the reader with that exact name remains.
            If paFingerprintDevice = itmAll Then
            Else
                nStrSQL = nStrSQL & " AND ReaderName = N'" & EscapeSqlLiteral(paFingerprintDevice) & "'"
            End If
            ' Readers are handled in ascending FingerprintDeviceID order, which also fixes the
            ' order of any message boxes.
            nStrSQL = nStrSQL & " ORDER BY FingerprintDeviceID ASC"

            reader = cmdExcuteReader(nStrSQL)
            While reader.Read
                nDeviceName = reader.Item("ReaderName").ToString

                wdf.Caption = msg9202 & " - " & paEmpID & " - " & paEmpName & " - " & nDeviceName
                ' DoEvents lets the wait dialog repaint its new caption while the loop keeps the
                ' UI thread busy.
                Application.DoEvents()

                ' Connection details are looked up again by reader name rather than taken from the
                ' query's IP and port columns.
                Dim deviceInfo As DeviceConnectionInfo = LoadDeviceConnectionInfo(nDeviceName)

                If deviceInfo.sIPAddress <> "" Then
                    ' Disconnect current connected device
                    DisconnectDevice()

                    ' Connect to selected device
                    Dim returnValue As UInteger
                    ' A nonzero return is treated as a successful connection; zero leads to the
                    ' failure branch below.
                    returnValue = ConnectDevice(deviceInfo.sIPAddress, deviceInfo.sPort, deviceInfo.sDeviceType)

                    If returnValue <> 0 Then
                        result = False
                        ' result is reset for each reader before the call, which works on the
                        ' session held in sdkContext and m_DeviceID.
                        blnResult = RegisterFingerprintData(paEmpID, paCardNo, paEnrollNumber, paPassword, paEmpName, paFingerReg, sdkContext, m_DeviceID, result)

                        ' A rejected registration is reported, but the loop carries on with the
                        ' next reader.
                        If blnResult = False Then
                            MsgBox(nDeviceName & vbCr & vbCr & lbEnrEmployeeID.Text & ": " & paEmpID & vbCr & lbEnrName.Text & ": " & paEmpName & vbCr & vbCr & msg1705, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                            blnSuccess = False
                        End If

                        ' set the time of the connected device
                        SetDeviceTime()
                    Else
                        ' The default cursor is restored before the message box so the user does
                        ' not face the wait cursor while answering it.
                        DisconnectDevice()
                        blnSuccess = False
                        Cursor.Current = Cursors.Default
                        MsgBox(msg1612 & vbCr & vbCr & nDeviceName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                    End If

                    ' Runs after both branches, so each reader's session is closed before the next
                    ' row is read.
                    DisconnectDevice()
                End If

            End While
            reader.Close()
            Cursor.Current = Cursors.Default
        End Using

        Return blnSuccess

    End Function

    ''' <summary>
    ''' Removes one enroll number from every enabled reader of the itm2013 model. The access-right
    ''' filter used for enrollment is not applied, so the deletion is attempted on every such
    ''' reader. Returns False if any connect or removal failed, and all readers are still tried.
    ''' </summary>
    Public Function DeleteEnrollData(ByVal paEnrollNumber As String, ByVal paEmpId As String, ByVal paEmpName As String, ByVal paCardNumber As String) As Boolean
        Dim result As Boolean
        Dim reader As OleDbDataReader
        Dim blnSuccess As Boolean
        Dim blnResult As Boolean
        Dim nStrSQL, strReaderName, nDeviceName, nDeviceName1, nDeviceIP As String

        nStrSQL = ""
        strReaderName = ""
        nDeviceName = ""
        nDeviceName1 = ""
        nDeviceIP = ""

        blnSuccess = True

        Cursor.Current = Cursors.WaitCursor
        ' Create an instance of a wait dialog.
        Using wdf As WaitDialogForm = New WaitDialogForm(msg9201 & " - " & paEmpId & " - " & paEmpName, msg0901 & " - " & itm9201 & "/" & itm9203, New System.Drawing.Size(1200, 80))

            nStrSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
            nStrSQL = nStrSQL & " WHERE ReaderEnable = N'1'" & " AND (FingerprintModel = N'" & itm2013 & "')"
            nStrSQL = nStrSQL & " ORDER BY FingerprintDeviceID ASC"

            reader = cmdExcuteReader(nStrSQL)
            While reader.Read
                nDeviceName = reader.Item("ReaderName").ToString

                wdf.Caption = msg9203 & " - " & paEmpId & " - " & paEmpName & " - " & nDeviceName
                Application.DoEvents()

                Dim deviceInfo As DeviceConnectionInfo = LoadDeviceConnectionInfo(nDeviceName)

                If deviceInfo.sIPAddress <> "" Then
                    ' Disconnect current connected device
                    DisconnectDevice()

                    ' Connect to selected device
                    Dim returnValue As UInteger
                    returnValue = ConnectDevice(deviceInfo.sIPAddress, deviceInfo.sPort, deviceInfo.sDeviceType)

                    If returnValue <> 0 Then
                        result = False
                        ' The deletion is keyed only by paEnrollNumber. The employee ID and name
                        ' serve only for captions and messages.
                        blnResult = UnregisterFingerprintData(paEnrollNumber, sdkContext, m_DeviceID, result)

                        If blnResult = False Then
                            MsgBox(nDeviceName & vbCr & vbCr & lbEnrEmployeeID.Text & ": " & paEmpId & vbCr & lbEnrName.Text & ": " & paEmpName & vbCr & vbCr & msg1705, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                            blnSuccess = False
                        End If

                        ' set the time of the connected device
                        SetDeviceTime()
                    Else
                        ' On a failed connect this reader counts as a failure and the loop goes on
                        ' to the next one.
                        DisconnectDevice()
                        blnSuccess = False
                        Cursor.Current = Cursors.Default
                        MsgBox(msg1612 & vbCr & vbCr & nDeviceName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                    End If
                End If

            End While
            reader.Close()

            ' The person's record is reloaded only after every reader has been handled.
            LoadFingerprintData(paEmpId)

            Cursor.Current = Cursors.Default
        End Using

        Return blnSuccess

    End Function

    ''' <summary>
    ''' Batch enrollment over every row from mBatchCardHolderSQL and that person's rows in
    ''' Data_Person_Fingerprint_BS. Each row goes to SetEnrollData with the current reader's name,
    ''' so each call targets just that reader and still applies the person's access rights there.
    ''' Returns False if any of those calls failed.
    ''' </summary>
    Public Function SetAllEnrollData(ByVal paDevice As String) As Boolean
        Dim reader, reader_emp, reader_dept As OleDbDataReader
        Dim blnResult, blnResult1 As Boolean
        Dim strReaderName, strPersonID_emp As String
        Dim strIDRF, strPersonID, strPersonLastName, strEnrollNo, strPassword As String
        Dim blnSuccess As Boolean
        Dim nIsUseFinger As Boolean
        Dim nStrSQL As String

        nStrSQL = ""
        strReaderName = ""

        blnResult1 = True
        blnResult = True
        blnSuccess = True

        Dim dataCount As Integer

        Cursor.Current = Cursors.WaitCursor
        ' Create an instance of a wait dialog.
        Using wdf As WaitDialogForm = New WaitDialogForm(msg9201, msg0901 & " - " & itm9201 & "/" & itm9203, New System.Drawing.Size(1200, 80))

            ' With itmAll, all enabled itm2013 readers are chosen, in FingerprintDeviceID order.
            ' Otherwise only the enabled reader with the given name is chosen, with no model
            ' condition and no ordering.
            If paDevice = itmAll Then
                nStrSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                nStrSQL = nStrSQL & " WHERE ReaderEnable = N'1'" & " AND (FingerprintModel = N'" & itm2013 & "')"
                nStrSQL = nStrSQL & " ORDER BY FingerprintDeviceID ASC"
            Else
                nStrSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                nStrSQL = nStrSQL & " WHERE ReaderEnable = N'1'" & " AND ReaderName = N'" & EscapeSqlLiteral(paDevice) & "'"
            End If

            dataCount = 0

            ' *Enroll to fingerprint reader.
            reader = cmdExcuteReader(nStrSQL)
            While reader.Read
                strReaderName = reader.Item("ReaderName").ToString

                ' The counter restarts per reader, so the caption shows the position within the
                ' current reader. With two readers and three rows each, it runs (1) to (3) and
                ' then (1) to (3) again.
                dataCount = 0

                ' *Enroll to fingerprint reader.
                reader_emp = cmdExcuteReader(mBatchCardHolderSQL)
                ' mBatchCardHolderSQL is run afresh for each reader, so the person list is read
                ' once per reader while the outer reader stays open.
                While reader_emp.Read
                    strPersonID_emp = reader_emp.Item("PersonID").ToString

                    strPersonID = reader_emp.Item("PersonID").ToString
                    strPersonLastName = reader_emp.Item("PersonLastName").ToString

                    ' main title
                    wdf.Caption = msg9201 & " - " & strReaderName & " - " & strPersonID & " - " & strPersonLastName

                    ' *Cardhoder Personal ID.
                    nStrSQL = "SELECT * FROM Data_Person_Fingerprint_BS"
                    ' Reusing nStrSQL here is harmless because the reader query has already been
                    ' executed.
                    nStrSQL = nStrSQL & " WHERE PersonID = N'" & EscapeSqlLiteral(strPersonID_emp) & "'"
                    reader_dept = cmdExcuteReader(nStrSQL)

                    ' *Cardhoder Personal ID.
                    While reader_dept.Read
                        strPersonID = reader_dept.Item("PersonID").ToString
                        strIDRF = reader_dept.Item("IDRF").ToString
                        strEnrollNo = reader_dept.Item("EnrollNo").ToString
                        strPassword = reader_dept.Item("Password").ToString
                        ' The last name is fetched again from Data_Person for the row's PersonID,
                        ' replacing the value read from the batch row.
                        strPersonLastName = getFieldValue("PersonLastName", "Data_Person", "PersonID", strPersonID)
                        ' This flag becomes SetEnrollData's paFingerReg argument.
                        nIsUseFinger = GetFingerUseOrNotBS(strPersonID)

                        dataCount = dataCount + 1

                        wdf.Caption = msg9202 & " - " & strReaderName & " (" & dataCount & ") - " & strPersonID & " - " & strPersonLastName

                        ' Each call opens its own wait dialog and runs its own connect, register
                        ' and disconnect cycle for this one reader.
                        blnResult = SetEnrollData(strPersonID, strPersonLastName, strIDRF, strEnrollNo, strPassword, strReaderName, nIsUseFinger)
                        If blnResult = False Then
                            blnSuccess = False
                        End If
                        Application.DoEvents()

                    End While
                    ' Closed per person before the next batch row is read, so only the outer
                    ' readers stay open across iterations.
                    reader_dept.Close()

                End While
                reader_emp.Close()

            End While
            reader.Close()

            Cursor.Current = Cursors.Default
        End Using

        Return blnSuccess
    End Function

    ''' <summary>
    ''' Clears all users from the readers selected in cbeFingerprintDeviceBatch and reports each
    ''' reader's outcome in a message box. The returned value becomes False only when a reader
    ''' cannot be connected.
    ''' </summary>
    Public Function DeleteAllEnrollData() As Boolean
        Dim reader As OleDbDataReader
        Dim blnSuccess As Boolean
        Dim blnResult As Boolean
        Dim nDeviceName, strReaderName, nDeviceName1, nDeviceIP, nStrSQL As String

        nStrSQL = ""
        nDeviceName = ""
        strReaderName = ""
        nDeviceName1 = ""
        nDeviceIP = ""

        blnSuccess = True
        blnResult = True

        Cursor.Current = Cursors.WaitCursor
        ' Create an instance of a wait dialog.
        Using wdf As WaitDialogForm = New WaitDialogForm(msg9203, msg0901 & " - " & itm9201 & "/" & itm9203, New System.Drawing.Size(1200, 80))

            ' Reader selection follows the same two cases as SetAllEnrollData, but reads the batch
            ' combo box instead of a parameter.
            If Me.cbeFingerprintDeviceBatch.Text = itmAll Then
                nStrSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                nStrSQL = nStrSQL & " WHERE ReaderEnable = N'1'" & " AND (FingerprintModel = N'" & itm2013 & "')"
                nStrSQL = nStrSQL & " ORDER BY FingerprintDeviceID ASC"
            Else
                nStrSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                nStrSQL = nStrSQL & " WHERE ReaderEnable = N'1'" & " AND ReaderName = N'" & EscapeSqlLiteral(Me.cbeFingerprintDeviceBatch.Text) & "'"
            End If

            reader = cmdExcuteReader(nStrSQL)
            While reader.Read
                strReaderName = reader.Item("ReaderName").ToString

                wdf.Caption = msg9203 & " - " & strReaderName
                Application.DoEvents()

                Dim deviceInfo As DeviceConnectionInfo = LoadDeviceConnectionInfo(strReaderName)

                If deviceInfo.sIPAddress <> "" Then
                    ' Disconnect current connected device
                    DisconnectDevice()

                    ' Connect to selected device
                    Dim returnValue As UInteger
                    returnValue = ConnectDevice(deviceInfo.sIPAddress, deviceInfo.sPort, deviceInfo.sDeviceType)

                    If returnValue <> 0 Then
                        ' Remove all user from device
                        blnSuccess = (BioStation2SDK.BS2_RemoveAllUser(sdkContext, m_DeviceID) <> 0)
                        ' The session is closed right after the removal, before the message box
                        ' waits for the user.
                        DisconnectDevice()

                        If blnSuccess = True Then
                            MsgBox(msg1704 & vbCr & vbCr & strReaderName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")
                        Else
                            MsgBox(msg1705 & vbCr & vbCr & strReaderName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                        End If
                    Else
                        ' Only a failed connect changes the returned value; a failed removal shows
                        ' up only in its message box.
                        blnResult = False
                        Cursor.Current = Cursors.Default
                        MsgBox(msg1612 & vbCr & vbCr & strReaderName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                    End If

                End If

                ' Runs for every row, including readers skipped for lacking an IP address.
                DisconnectDevice()
            End While
            reader.Close()

            Cursor.Current = Cursors.Default
        End Using

        Return blnResult

    End Function

    ''' <summary>
    ''' Passes the trimmed employee ID, card number, enroll number and password to
    ''' FingerprintManagementBioMini_Enroll through its fields. They must be set before ShowDialog,
    ''' since the dialog is modal and reads them while open. After it closes, the record is reloaded
    ''' from the database and redisplayed, so the form shows the stored state.
    ''' </summary>
    Private Sub btEnrollByUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnrollByUSB.Click
        Dim dvInfo As UserFingerprintInfo

        FingerprintManagementBioMini_Enroll.gPersonID = Trim(tbEmployeeID.Text)
        FingerprintManagementBioMini_Enroll.gIDRF = Trim(tbCardNo.Text)
        FingerprintManagementBioMini_Enroll.gEnrollNumber = Trim(tbEnrollNumber.Text)
        FingerprintManagementBioMini_Enroll.gPassword = Trim(tbEnrollPassword.Text)
        FingerprintManagementBioMini_Enroll.ShowDialog()

        dvInfo = LoadFingerprintData(Trim(tbEmployeeID.Text))
        ShowFingerprintData(dvInfo)
    End Sub


    'Event Processing

    Private Sub ReadyToScanForCard(ByVal deviceID As UInteger, ByVal sequence As UInteger)
        ' Prompt handler that takes a device ID and a sequence number. It writes only to the
        ' console, so nothing appears in the form.
        Console.WriteLine("Place your card on the device.")
    End Sub

    Private Sub ReadyToScanForFinger(ByVal deviceID As UInteger, ByVal sequence As UInteger)
        ' Same pattern as the card prompt, for a finger scan, and also console-only.
        Console.WriteLine("Place your finger on the device.")
    End Sub

    Private Sub ReadyToScanForFace(ByVal deviceID As UInteger, ByVal sequence As UInteger)
        ' Same pattern for a face scan, and also console-only.
        Console.WriteLine("Place your face on the device.")
    End Sub

End Class
