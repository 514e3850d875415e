' Moves fingerprint enrollment records between the form and networked fingerprint readers through
' the AxSFC3KPC1 control. GetEnrollData reads one record from the reader chosen in the form. It
' unpacks the record from the shared EnrollDataArray buffer into EnrollData, shows both templates
' as digit strings, and then calls SaveFingerprintData and LoadFingerprintData. SetEnrollData
' works the other way: it packs EnrollData into the same buffer and writes it to readers reached
' through the person's access rights, and SetAdvEnrollData repeats this per reader and calls
' DeleteAdvEnrollData where a write fails. Each device session keeps one order: disconnect,
' connect over TCP/IP, call pubEnabeDevice with False, transfer through pinned memory, call
' pubEnabeDevice with True, then disconnect. ConvertMifareCardData separately turns a decimal card
' number into two values with parity bits added.
Imports CyteTecon.CommonFunctions
Imports System.Data.OleDb
Imports CyteTecon
Imports System.Runtime.InteropServices

Partial Public Class FingerprintManagementTSG
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shared staging record: GetEnrollData fills it from EnrollDataArray after a read, and
    ''' SetEnrollData copies it into EnrollDataArray before a write, so both methods depend on its
    ''' fields matching the array offsets.
    ''' </summary>
    Public EnrollData As EnrollDataType
    ''' <summary>
    ''' 716 elements (6 header, 2 card and 2 × 354 template Integers): both transfers index up to element 715.
    ''' </summary>
    Private EnrollDataArray(715) As Integer

    ''' <summary>
    ''' Shown with a reader's name when connecting over TCP/IP fails, in both GetEnrollData and
    ''' SetEnrollData.
    ''' </summary>
    Private msg1612 As String
    ''' <summary>
    ''' Shown when EnrollDataIsValid rejects the data taken from the controls; SetEnrollData then
    ''' stops without writing to any further reader.
    ''' </summary>
    Private msg1701 As String
    ''' <summary>
    ''' Caption of the wait dialog in SetAdvEnrollData, extended with the current reader's name on
    ''' each row.
    ''' </summary>
    Private msg0906 As String

    ''' <summary>
    ''' Per-reader caption of the wait dialog inside SetEnrollData.
    ''' </summary>
    Private msg9202 As String

    ''' <summary>
    ''' Builds a 34-slot bit frame from a decimal card number and returns two decimal strings:
    ''' element 0 is slots 2 to 33 read as one binary number, element 1 is slots 0 and 1. Slot 0
    ''' becomes an even parity bit over slots 1 to 16, and slot 33 becomes an odd parity bit over
    ''' slots 17 to 32.
    ''' </summary>
    Private Function ConvertMifareCardData(ByVal paMifare As String) As Array
        Dim CardNo(33) As String
        Dim CardLow, CardHigh As String
        Dim i, j, count As Integer
        Dim BinData As String
        Dim WieganData As String
        Dim Result() As String
        For i = 0 To 33
            CardNo(i) = "0"
        Next
        ' Digits are placed left-aligned from slot 1, so a binary string shorter than 32 digits
        ' leaves its unused trailing slots at "0"; more than 33 digits would run past CardNo(33).
        BinData = Dec2Bin(paMifare)
        For i = 1 To BinData.Length
            CardNo(i) = Mid(BinData, i, 1)
        Next
        count = 0
        For j = 1 To 16
            If CardNo(j) = "1" Then
                count = count + 1
            End If
        Next
        ' Even parity: with three 1s in slots 1 to 16 the count is odd, so slot 0 becomes "1" and
        ' slots 0 to 16 together hold an even number of 1s.
        CardNo(0) = IIf((count Mod 2) = 0, "0", "1")
        count = 0
        For j = 17 To 32
            If CardNo(j) = "1" Then
                count = count + 1
            End If
        Next
        ' Odd parity: with four 1s in slots 17 to 32, slot 33 becomes "1", so slots 17 to 33 hold
        ' five 1s.
        CardNo(33) = IIf((count Mod 2) = 1, "0", "1")
        WieganData = ""
        ' Slots 2 to 33, which are 32 digits including the trailing parity bit, form the high
        ' part; slot 1 is left out here and goes into the low part with slot 0.
        For j = 2 To 33
            WieganData = WieganData & CardNo(j)
        Next j
        CardHigh = Bin2Dec(WieganData)
        ' Two binary digits, so the low value is 0 to 3; for example, slots 0 and 1 holding "1"
        ' and "0" give 2.
        CardLow = Bin2Dec((CardNo(0) & CardNo(1)))
        Result = New String() {CardHigh, CardLow}
        ' A String array returned through the Array type: index 0 is the high part, index 1 the
        ' low part.
        ConvertMifareCardData = Result
    End Function

    ''' <summary>
    ''' Reads the record stored under paEnrollNumber on the reader selected in cbeFingerprintDevice,
    ''' shows it in the fingerprint controls and reports the outcome. It then saves and reloads the
    ''' form's fingerprint data for the given employee and card. Exits taken before the device
    ''' transfer skip the save and reload.
    ''' </summary>
    Private Sub GetEnrollData(ByVal paEmpID As String, ByVal paIDIndex As String, ByVal paCardNo As String, ByVal paEnrollNumber As String)
        Dim sqlString As String = ""
        Dim FingerprintDevice As String = ""
        Dim FingerprintDeviceID As String = ""
        Dim ReaderName As String = ""
        Dim FingerprintIP As String = ""
        Dim FingerprintPort As String = ""
        Dim ErrorCode As String = ""
        Dim FingerprintDeviceConnected As Boolean

        Dim dr As OleDbDataReader
        Dim EnrollNumber As Integer
        Dim Result As Boolean
        Dim EnrollDataPtr As IntPtr
        Dim hEnrollDataArray As GCHandle
        Dim hEnrollDataPtr As GCHandle
        Dim CardDataPtr As IntPtr
        Cursor.Current = Cursors.WaitCursor

        FingerprintDevice = cbeFingerprintDevice.Text
        ' A blank selection stops here, before any database or device call.
        If FingerprintDevice.Trim = "" Then
            MsgBox(msg1621, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            Exit Sub
        End If
        sqlString = "SELECT * FROM System_Device_Reader_Fingerprint"
        sqlString = sqlString & " WHERE ReaderName = N'" & Replace(FingerprintDevice, "'", "''") & "'"
        dr = DatabaseHelper.cmdExcuteReader(sqlString)
        ' If several rows share the name, the last one wins; with no row, the ID, IP and port are
        ' passed empty to the connection call.
        Do While dr.Read()
            FingerprintDeviceID = dr("FingerprintDeviceID").ToString
            ReaderName = dr("ReaderName").ToString
            FingerprintIP = dr("FingerprintIP").ToString
            FingerprintPort = dr("FingerprintPort").ToString
        Loop
        dr.Close()
        ' Disconnect runs before connecting so that a session left open for this ID is closed
        ' first; every exit after connecting also disconnects.
        AxSFC3KPC1.Disconnect(FingerprintDeviceID)
        FingerprintDeviceConnected = AxSFC3KPC1.ConnectTcpip(FingerprintDeviceID, FingerprintIP, FingerprintPort, 0)
        If FingerprintDeviceConnected Then
            AxSFC3KPC1.DotNET()
        Else
            AxSFC3KPC1.Disconnect(FingerprintDeviceID)
            MsgBox(ReaderName & " - " & msg1612, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' The device is switched with pubEnabeDevice(..., False) for the transfer; if that fails,
        ' the method only disconnects, otherwise it switches the device back with True at the end.
        If pubEnabeDevice(FingerprintDeviceID, False) = False Then
            MsgBox(pubGetErrorString(pubGetErrorCode), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            AxSFC3KPC1.Disconnect(FingerprintDeviceID)
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' Clearing the controls first means a failed read leaves both fingerprints unchecked and
        ' empty, which the message choice at the end relies on.
        ceEnrFingerprint1.Checked = False
        ceEnrFingerprint2.Checked = False
        teFingerprint1.Text = ""
        teFingerprint2.Text = ""

        ' Both buffers are pinned so the garbage collector cannot move them while the control
        ' writes to EnrollDataArray's address and while Marshal.Copy writes through CardDataPtr.
        ' ToInt32 passes the address as a 32-bit value, which needs addresses that fit in 32 bits.
        hEnrollDataArray = GCHandle.Alloc(EnrollDataArray, GCHandleType.Pinned)
        EnrollDataPtr = hEnrollDataArray.AddrOfPinnedObject()
        hEnrollDataPtr = GCHandle.Alloc(EnrollData.dwCardData, GCHandleType.Pinned)
        CardDataPtr = hEnrollDataPtr.AddrOfPinnedObject()
        EnrollNumber = Val(paEnrollNumber)
        Result = AxSFC3KPC1.GetEnrollData(FingerprintDeviceID, EnrollNumber, EnrollDataPtr.ToInt32)
        If Result = True Then
            ' Slots 0 to 5 are the six header Integers, copied field by field.
            EnrollData.dwValidTempId = EnrollDataArray(0)
            EnrollData.dwValidCard = EnrollDataArray(1)
            EnrollData.dwValidFp1 = EnrollDataArray(2)
            EnrollData.dwValidFp2 = EnrollDataArray(3)
            EnrollData.dwTempIdNumber = EnrollDataArray(4)
            EnrollData.dwManager = EnrollDataArray(5)
            ' Each Marshal.Copy writes Integers from the array into the pinned target: slots 6 and
            ' 7 into dwCardData, 8 to 361 into byFpData1, and 362 to 715 into byFpData2. The
            ' handle is freed and re-allocated for each target, and the last one is freed after
            ' the If block.
            Marshal.Copy(EnrollDataArray, 6, CardDataPtr, 2)
            hEnrollDataPtr.Free()
            hEnrollDataPtr = GCHandle.Alloc(EnrollData.byFpData1, GCHandleType.Pinned)
            CardDataPtr = hEnrollDataPtr.AddrOfPinnedObject()
            Marshal.Copy(EnrollDataArray, 8, CardDataPtr, 354)
            hEnrollDataPtr.Free()
            hEnrollDataPtr = GCHandle.Alloc(EnrollData.byFpData2, GCHandleType.Pinned)
            CardDataPtr = hEnrollDataPtr.AddrOfPinnedObject()
            Marshal.Copy(EnrollDataArray, 362, CardDataPtr, 354)

            Dim i As Integer
            Dim j As Integer
            Dim t1 As String = ""
            Dim t2 As String = ""

            ' The Integer flag is used directly as a CheckState, so 0 unchecks, 1 checks and 2
            ' would show indeterminate; only 1 fills the text box.
            ceEnrFingerprint1.CheckState = EnrollData.dwValidFp1
            If EnrollData.dwValidFp1 = 1 Then
                i = 0
                ' Indices 0 to 1415 are the 1416 bytes that 354 four-byte Integers occupy. Each
                ' element is written as three digits, for example 7 as "007" and 255 as "255", so
                ' the text is 4248 characters long.
                Do While i <= 1415
                    t1 = t1 & Strings.Right("000" & EnrollData.byFpData1(i), 3)
                    i = i + 1
                Loop
                teFingerprint1.Text = t1
            End If
            ceEnrFingerprint2.CheckState = EnrollData.dwValidFp2
            If EnrollData.dwValidFp2 = 1 Then
                j = 0
                Do While j <= 1415
                    t2 = t2 & Strings.Right("000" & EnrollData.byFpData2(j), 3)
                    j = j + 1
                Loop
                teFingerprint2.Text = t2
            End If
        Else
            ' An error code of "0" produces no message, so a failed read can pass without a dialog
            ' here, and the controls stay cleared.
            ErrorCode = pubGetErrorCode()
            If ErrorCode <> "0" Then
                MsgBox(pubGetErrorString(ErrorCode), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "VantagePoint")
            End If
        End If
        ' On success hEnrollDataPtr holds the byFpData2 handle; on failure it still holds the
        ' dwCardData handle from before the read. This single Free releases whichever handle is
        ' left.
        hEnrollDataArray.Free()
        hEnrollDataPtr.Free()
        ' Result now holds the re-enable outcome, not the read outcome, and it gates the
        ' empty-data check below.
        Result = pubEnabeDevice(FingerprintDeviceID, True)
        AxSFC3KPC1.Disconnect(FingerprintDeviceID)
        ' msg1621 covers two cases: EnrollDataIsEmpty reporting no data after a successful
        ' re-enable, or neither fingerprint checkbox being set. msg1704 is shown only when neither
        ' case applies.
        If Result And EnrollDataIsEmpty() Then
            MsgBox(msg1621, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "VantagePoint")
        ElseIf ceEnrFingerprint1.Checked = False And ceEnrFingerprint2.Checked = False Then
            MsgBox(msg1621, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1704, vbInformation + vbOKOnly, "VantagePoint")
        End If
        ' Saving and reloading run whether or not the read succeeded, once the device was reached
        ' and switched.
        SaveFingerprintData(paEmpID, paIDIndex, paCardNo, paEnrollNumber)
        LoadFingerprintData(paEmpID, paIDIndex, paCardNo)
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the enrollment record to each enabled reader of the three listed models by calling
    ''' SetEnrollData with that reader's name, and calls DeleteAdvEnrollData for any reader where
    ''' SetEnrollData returns False. Returns True only when every call succeeded, which includes the
    ''' case where no reader matches.
    ''' </summary>
    Public Function SetAdvEnrollData(ByVal paEnrollNumber As String, ByVal paEmpId As String, ByVal paEmpName As String, ByVal paCardIdx As String, ByVal paCardNumber As String) As Boolean
        Dim sqlString As String = ""
        Dim drFingerprint As OleDb.OleDbDataReader
        Dim FingerprintDeviceID As String = ""
        Dim ReaderName As String = ""
        Dim FingerprintIP As String = ""
        Dim FingerprintPort As String = ""
        Dim Result As Boolean
        Dim IsSetEnrollDataComplete As Boolean = True
        Dim IsDeleteEnrollDataComplete As Boolean = False
        Cursor.Current = Cursors.WaitCursor

        Using splash As New DevExpress.Utils.WaitDialogForm(msg0906, msg0901, New Size(1200, 80))
            sqlString = "SELECT * FROM System_Device_Reader_Fingerprint"
            sqlString = sqlString & " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2001 & "' OR FingerprintModel = N'" & itm2002 & "' OR FingerprintModel = N'" & itm2003 & "')"
            sqlString = sqlString & " ORDER BY FingerprintDeviceID ASC"
            drFingerprint = DatabaseHelper.cmdExcuteReader(sqlString)
            Do While drFingerprint.Read()

                ' Result is reset for each reader, but IsSetEnrollDataComplete is never set back
                ' to True, so one failure makes the whole call return False.
                Result = False
                IsDeleteEnrollDataComplete = False
                splash.Caption = msg0906 & " - " & drFingerprint("ReaderName").ToString
                ' DoEvents lets the wait dialog repaint its new caption between readers.
                Application.DoEvents()
                FingerprintDeviceID = drFingerprint("FingerprintDeviceID").ToString
                ReaderName = drFingerprint("ReaderName").ToString
                FingerprintIP = drFingerprint("FingerprintIP").ToString
                FingerprintPort = drFingerprint("FingerprintPort").ToString
                ' SetEnrollData runs its own query restricted to this reader name and the person's
                ' access rights, so a reader outside those rights gets no write, and SetEnrollData
                ' returns True for it.
                Result = SetEnrollData(paEmpId, paCardIdx, paCardNumber, paEnrollNumber, ReaderName)
                If Not Result Then
                    IsSetEnrollDataComplete = False
                    IsDeleteEnrollDataComplete = DeleteAdvEnrollData(paEnrollNumber, paEmpId, paEmpName, paCardIdx, paCardNumber, ReaderName)
                End If

            Loop
            drFingerprint.Close()

            ' The form is reloaded once after all readers, in addition to the load each
            ' SetEnrollData call performs.
            LoadFingerprintData(paEmpId, paCardIdx, paCardNumber)

            Cursor.Current = Cursors.Default
            If IsSetEnrollDataComplete = True Then
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' Writes the record built from the form's controls to each enabled reader that one of the
    ''' cardholder's ten access rights reaches, optionally limited to one reader name. It also sets
    ''' the user name and, for model itm2001, the EID. Returns False if any device call failed; the
    ''' early Exit Function paths also return False, the Boolean default, because no return value is
    ''' set there.
    ''' </summary>
    Public Function SetEnrollData(ByVal paEmpID As String, ByVal paIDIndex As String, ByVal paCardNo As String, ByVal paEnrollNumber As String, ByVal paFingerprintDevice As String) As Boolean
        Dim sqlString As String = ""
        Dim FingerprintDeviceID As String = ""
        Dim FingerprintDeviceConnected As Boolean
        Dim drFingerprint As OleDb.OleDbDataReader
        Dim Result As Boolean

        Dim EmployeeID As String = ""
        Dim ReaderName As String = ""
        Dim FingerprintIP As String = ""
        Dim FingerprintPort As String = ""
        Dim FingerprintModel As String = ""
        Dim EmployeeName As String
        Dim EnrollNumber As Integer
        Dim ErrorCode As String = ""
        Dim FunctionResult As Boolean = True
        Dim EnrollDataPtr As IntPtr
        Dim hEnrollDataArray As GCHandle
        Dim hEnrollDataPtr As GCHandle
        Cursor.Current = Cursors.WaitCursor

        Using splash As New DevExpress.Utils.WaitDialogForm(msg9201 & " - " & paEmpID & " - " & tbName.Text & " - " & paFingerprintDevice, msg0901 & " - " & itm9201 & "/" & itm9203, New Size(1200, 80))
            ' Loading first refreshes the controls that GetEnrollDataFromControls later reads into
            ' EnrollData.
            LoadFingerprintData(paEmpID, paIDIndex, paCardNo)
            ' Ten separate lookups, one per access-right column of the cardholder row matching
            ' both person and card.
            Dim AccessGroupId1 As String = getFieldValueWhere("IDAccessRightID1", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId2 As String = getFieldValueWhere("IDAccessRightID2", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId3 As String = getFieldValueWhere("IDAccessRightID3", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId4 As String = getFieldValueWhere("IDAccessRightID4", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId5 As String = getFieldValueWhere("IDAccessRightID5", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId6 As String = getFieldValueWhere("IDAccessRightID6", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId7 As String = getFieldValueWhere("IDAccessRightID7", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId8 As String = getFieldValueWhere("IDAccessRightID8", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId9 As String = getFieldValueWhere("IDAccessRightID9", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            Dim AccessGroupId10 As String = getFieldValueWhere("IDAccessRightID10", "Data_Person_Cardholder", "PersonID = N'" & Replace(paEmpID, "'", "''") & "' AND IDRF = N'" & Replace(paCardNo, "'", "''") & "'")
            sqlString = "SELECT        Data_AccessRight_Detail.AccessRightID, System_Device_Reader_Fingerprint.SystemWorkID, System_Device_Reader_Fingerprint.DeviceID, "
            sqlString = sqlString & "     System_Device_Reader_Fingerprint.ReaderID, System_Device_Reader_Fingerprint.ReaderEnable, System_Device_Reader_Fingerprint.ReaderName,"
            sqlString = sqlString & "     System_Device_Reader_Fingerprint.FingerprintModel, System_Device_Reader_Fingerprint.FingerprintDeviceID,"
            sqlString = sqlString & "     System_Device_Reader_Fingerprint.FingerprintIP, System_Device_Reader_Fingerprint.FingerprintPort"
            sqlString = sqlString & " FROM"
            sqlString = sqlString & "     System_Device_Reader_Fingerprint INNER JOIN"
            ' The join matches a reader to access-right detail rows on three keys, so a reader
            ' listed under two of the person's access rights comes back twice and is written
            ' twice.
            sqlString = sqlString & "     Data_AccessRight_Detail ON System_Device_Reader_Fingerprint.SystemWorkID = Data_AccessRight_Detail.SystemWorkID AND "
            sqlString = sqlString & "     System_Device_Reader_Fingerprint.DeviceID = Data_AccessRight_Detail.DeviceID AND "
            sqlString = sqlString & "     System_Device_Reader_Fingerprint.ReaderID = Data_AccessRight_Detail.ReaderID"
            sqlString = sqlString & " WHERE "
            sqlString = sqlString & "     ReaderEnable = N'1' " & " AND (FingerprintModel = N'" & itm2001 & "' OR FingerprintModel = N'" & itm2002 & "' OR FingerprintModel = N'" & itm2003 & "')"
            sqlString = sqlString & "     AND (AccessRightID = N'" & AccessGroupId1 & "' OR AccessRightID = N'" & AccessGroupId2 & "' OR AccessRightID = N'" & AccessGroupId3 & "' OR AccessRightID = N'" & AccessGroupId4 & "' OR AccessRightID = N'" & AccessGroupId5 & "' OR "
            sqlString = sqlString & "                 AccessRightID = N'" & AccessGroupId6 & "' OR AccessRightID = N'" & AccessGroupId7 & "' OR AccessRightID = N'" & AccessGroupId8 & "' OR AccessRightID = N'" & AccessGroupId9 & "' OR AccessRightID = N'" & AccessGroupId10 & "')"
            ' Unused access-right slots put N'' into the OR list; this clause removes detail rows
            ' with an empty AccessRightID, so those slots match nothing.
            sqlString = sqlString & "     AND  AccessRightID <> N''"
            ' With itmAll every matching reader is used; otherwise only the named reader is used.
            If paFingerprintDevice <> itmAll Then
                sqlString = sqlString & " AND ReaderName = N'" & Replace(paFingerprintDevice, "'", "''") & "'"

            End If
            sqlString = sqlString & " ORDER BY FingerprintDeviceID ASC"
            drFingerprint = DatabaseHelper.cmdExcuteReader(sqlString)
            Do While drFingerprint.Read()
                splash.Caption = msg9202 & " - " & paEmpID & " - " & tbName.Text & " - " & drFingerprint("ReaderName").ToString
                Application.DoEvents()
                FingerprintDeviceID = drFingerprint("FingerprintDeviceID").ToString
                ReaderName = drFingerprint("ReaderName").ToString
                FingerprintIP = drFingerprint("FingerprintIP").ToString
                FingerprintPort = drFingerprint("FingerprintPort").ToString
                FingerprintModel = drFingerprint("FingerprintModel").ToString
                AxSFC3KPC1.Disconnect(FingerprintDeviceID)
                FingerprintDeviceConnected = AxSFC3KPC1.ConnectTcpip(FingerprintDeviceID, FingerprintIP, FingerprintPort, 0)
                If FingerprintDeviceConnected Then
                    AxSFC3KPC1.DotNET()
                    ' The controls are read and validated again for each reader; invalid data ends
                    ' the whole function after closing the reader.
                    GetEnrollDataFromControls()
                    If Not EnrollDataIsValid() Then
                        MsgBox(msg1701, vbOKOnly + vbExclamation, "VantagePoint")
                        Cursor.Current = Cursors.Default
                        drFingerprint.Close()
                        Exit Function
                    End If

                    ' Handles are allocated before the device is switched, so the failure branch
                    ' below has to free both of them itself.
                    hEnrollDataArray = GCHandle.Alloc(EnrollDataArray, GCHandleType.Pinned)
                    EnrollDataPtr = hEnrollDataArray.AddrOfPinnedObject()
                    hEnrollDataPtr = GCHandle.Alloc(EnrollData.dwCardData, GCHandleType.Pinned)
                    Dim CardDataPtr As IntPtr = hEnrollDataPtr.AddrOfPinnedObject()
                    If pubEnabeDevice(FingerprintDeviceID, False) = False Then
                        MsgBox(pubGetErrorString(pubGetErrorCode))
                        hEnrollDataArray.Free()
                        hEnrollDataPtr.Free()
                        Cursor.Current = Cursors.Default
                        drFingerprint.Close()
                        Exit Function
                    Else
                        EmployeeName = tbName.Text

                        EmployeeID = tbEmployeeID.Text
                        ' The enroll number, name and employee ID come from the form's text boxes,
                        ' not from paEnrollNumber or paEmpID.
                        EnrollNumber = Val(tbEnrollNumber.Text)
                        ' Packing mirrors the unpacking in GetEnrollData: header fields go into
                        ' slots 0 to 5, then dwCardData, byFpData1 and byFpData2 are copied from
                        ' pinned memory into slots 6, 8 and 362.
                        EnrollDataArray(0) = EnrollData.dwValidTempId
                        EnrollDataArray(1) = EnrollData.dwValidCard
                        EnrollDataArray(2) = EnrollData.dwValidFp1
                        EnrollDataArray(3) = EnrollData.dwValidFp2
                        EnrollDataArray(4) = EnrollData.dwTempIdNumber
                        EnrollDataArray(5) = EnrollData.dwManager
                        Marshal.Copy(CardDataPtr, EnrollDataArray, 6, 2)

                        hEnrollDataPtr.Free()
                        hEnrollDataPtr = GCHandle.Alloc(EnrollData.byFpData1, GCHandleType.Pinned)
                        CardDataPtr = hEnrollDataPtr.AddrOfPinnedObject()
                        Marshal.Copy(CardDataPtr, EnrollDataArray, 8, 354)
                        hEnrollDataPtr.Free()
                        hEnrollDataPtr = GCHandle.Alloc(EnrollData.byFpData2, GCHandleType.Pinned)
                        CardDataPtr = hEnrollDataPtr.AddrOfPinnedObject()
                        Marshal.Copy(CardDataPtr, EnrollDataArray, 362, 354)

                        ' Any existing record under this number is deleted first; the next call
                        ' overwrites the result, so a failed delete does not stop the write.
                        Result = AxSFC3KPC1.DeleteEnrollData(FingerprintDeviceID, Val(EnrollNumber))


                        Result = AxSFC3KPC1.SetEnrollData(FingerprintDeviceID, Val(EnrollNumber), EnrollDataPtr.ToInt32)
                        If Result = False Then
                            ErrorCode = pubGetErrorCode()
                            ' A failure is reported and recorded in FunctionResult, but the loop
                            ' still continues with the next reader.
                            MsgBox("SetEnrollData" & vbCr & vbCr & ReaderName & vbCr & vbCr & lbEnrEmployeeID.Text & ": " & tbEmployeeID.Text & vbCr & lbEnrName.Text & ": " & tbName.Text & vbCr & vbCr & pubGetErrorString(ErrorCode), vbExclamation + vbOKOnly, "VantagePoint")
                            FunctionResult = False
                        Else
                            Result = AxSFC3KPC1.SetUserName(FingerprintDeviceID, Val(EnrollNumber), EmployeeName)
                            If Result = False Then
                                ErrorCode = pubGetErrorCode()
                                MsgBox("SetUserName" & vbCr & vbCr & ReaderName & vbCr & vbCr & lbEnrEmployeeID.Text & ": " & tbEmployeeID.Text & vbCr & lbEnrName.Text & ": " & tbName.Text & vbCr & vbCr & pubGetErrorString(ErrorCode), vbExclamation + vbOKOnly, "VantagePoint")
                                FunctionResult = False
                            End If
                            ' Only the itm2001 model also receives the employee ID.
                            If FingerprintModel = itm2001 Then
                                Result = AxSFC3KPC1.SetUserEID(FingerprintDeviceID, Val(EnrollNumber), EmployeeID)
                                If Result = False Then
                                    ErrorCode = pubGetErrorCode()
                                    MsgBox("SetUserEID" & vbCr & vbCr & ReaderName & vbCr & vbCr & lbEnrEmployeeID.Text & ": " & tbEmployeeID.Text & vbCr & lbEnrName.Text & ": " & tbName.Text & vbCr & vbCr & pubGetErrorString(ErrorCode), vbExclamation + vbOKOnly, "VantagePoint")
                                    FunctionResult = False
                                End If
                            End If
                        End If
                        ' Here hEnrollDataPtr holds the byFpData2 handle, the last one allocated
                        ' during packing.
                        hEnrollDataArray.Free()
                        hEnrollDataPtr.Free()
                        Result = pubEnabeDevice(FingerprintDeviceID, True)
                        AxSFC3KPC1.Disconnect(FingerprintDeviceID)
                    End If
                Else
                    ' An unreachable reader is reported and skipped, and the loop moves on to the
                    ' next row.
                    AxSFC3KPC1.Disconnect(FingerprintDeviceID)
                    MsgBox(msg1612 & vbCr & vbCr & ReaderName, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "VantagePoint")
                    Cursor.Current = Cursors.Default
                End If
            Loop
            drFingerprint.Close()
            Cursor.Current = Cursors.Default
            If FunctionResult = True Then
                Return True
            Else
                Return False
            End If
        End Using

    End Function

End Class
