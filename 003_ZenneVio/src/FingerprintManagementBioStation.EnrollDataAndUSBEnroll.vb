' Pushes fingerprint enrollments to networked fingerprint readers listed in the database, removes
' them from those readers, and opens a USB enrollment dialog. SetEnrollData, DeleteEnrollData and
' DeleteAllEnrollData work the same way. Each queries enabled reader rows and looks up each
' reader's connection details by name. It then disconnects any earlier session, connects, makes
' its device call and disconnects again. SetAllEnrollData calls SetEnrollData once for each stored
' fingerprint row of each batch person on each selected reader, passing the reader name so that
' each call reaches only that reader. A wait dialog shows progress and is disposed in a Finally
' block, and failures are reported by message box and folded into a Boolean result instead of
' ending the loop.
Imports CyteTecon
Imports CyteTecon.CommonFunctions

Partial Public Class FingerprintManagementBioStation
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Connection details for one reader, returned by LoadDeviceConnectionInfo for a reader name.
    ''' Callers skip the reader when sIPAddress is empty. Port, device ID and device type are
    ''' integers despite their s prefix and go straight to ConnectDevice.
    ''' </summary>
    Structure DeviceConnectionInfo
        Dim sIPAddress As String
        Dim sPort As Integer
        Dim sDeviceID As Integer
        Dim sDeviceType As Integer
    End Structure
    ''' <summary>
    ''' Per-person record that LoadFingerprintData returns. The USB click handler passes it to
    ''' ShowFingerprintData. The use flags and checksums come in pairs, numbered 1 and 2, beside a
    ''' single template string.
    ''' </summary>
    Structure UserFingerprintInfo
        Dim sPersonID As String
        Dim sPersonName As String
        Dim sIDRF As String
        Dim sEnrollNo As String
        Dim sPassword As String
        Dim sFingerprintUse1 As Boolean
        Dim sFingerprintUse2 As Boolean
        Dim sFingerprintTemplateChecksum1 As Integer
        Dim sFingerprintTemplateChecksum2 As Integer
        Dim sFingerprintTemplate As String
    End Structure

    ''' <summary>
    ''' Prepares a value for use inside an N'...' literal by doubling each single quote, so O'Brien
    ''' becomes O''Brien. Nothing becomes an empty string, so a missing value still compares with
    ''' N''.
    ''' </summary>
    Private Shared Function SqlText(ByVal paValue As String) As String
        Return If(paValue, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Registers one person on every enabled reader that their card's access rights reach, or only
    ''' on the reader named by paFingerprintDevice. Returns False if any reader could not be
    ''' connected or refused the registration, and True when every attempt succeeded or no reader
    ''' matched.
    ''' </summary>
    Function SetEnrollData(ByVal paEmpID As String, _
                paEmpName As String, _
                ByVal paCardNo As String, _
                ByVal paEnrollNumber As String, _
                ByVal paPassword As String, _
                ByVal paFingerprintDevice As String, _
                paFingerReg As Boolean) As Boolean
        Dim mResult As Boolean
        Dim SQL As String = ""
        Dim rsData As OleDb.OleDbDataReader
        Dim mDeviceName As String = ""
        Dim mSetEnrollData As Boolean = True
        Dim mAccessRightIDs0 As String
        Dim mAccessRightIDs1 As String
        Dim mAccessRightIDs2 As String
        Dim mAccessRightIDs3 As String
        Dim mAccessRightIDs4 As String
        Dim mAccessRightIDs5 As String
        Dim mAccessRightIDs6 As String
        Dim mAccessRightIDs7 As String
        Dim mAccessRightIDs8 As String
        Dim mAccessRightIDs9 As String
        Dim mDeviceInfo As New DeviceConnectionInfo
        Dim mWaitForm As DevExpress.Utils.WaitDialogForm

        Cursor.Current = Cursors.WaitCursor
        mWaitForm = New DevExpress.Utils.WaitDialogForm(msg9201 + " - " + paEmpID + " - " + paEmpName + " - " + paFingerprintDevice, msg0901 + " - " + itm9201 + "/" + itm9203, New System.Drawing.Size(1200, 80))

        Try
            ' Loads the person's stored fingerprint data before any reader is contacted; the
            ' returned structure is not kept here.
            Call LoadFingerprintData(paEmpID)

            ' AccessRight and Fingerprint Deivce
            mAccessRightIDs0 = getFieldValueWhere("IDAccessRightID1", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            ' Each of the ten access-right slots needs its own lookup on the same person and card
            ' pair. mAccessRightIDsN holds column IDAccessRightID(N+1).
            mAccessRightIDs1 = getFieldValueWhere("IDAccessRightID2", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs2 = getFieldValueWhere("IDAccessRightID3", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs3 = getFieldValueWhere("IDAccessRightID4", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs4 = getFieldValueWhere("IDAccessRightID5", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs5 = getFieldValueWhere("IDAccessRightID6", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs6 = getFieldValueWhere("IDAccessRightID7", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs7 = getFieldValueWhere("IDAccessRightID8", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs8 = getFieldValueWhere("IDAccessRightID9", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")
            mAccessRightIDs9 = getFieldValueWhere("IDAccessRightID10", "Data_Person_Cardholder", _
                                    "PersonID = N'" + SqlText(paEmpID) + _
                                    "' AND IDRF = N'" + SqlText(paCardNo) + "'")

            ' Joins fingerprint readers to access-right detail rows on all three of SystemWorkID,
            ' DeviceID and ReaderID. This yields the readers that belong to an access right.
            SQL = "SELECT        Data_AccessRight_Detail.AccessRightID, System_Device_Reader_Fingerprint.SystemWorkID, System_Device_Reader_Fingerprint.DeviceID, "
            SQL += "     System_Device_Reader_Fingerprint.ReaderID, System_Device_Reader_Fingerprint.ReaderEnable, System_Device_Reader_Fingerprint.ReaderName,"
            SQL += "     System_Device_Reader_Fingerprint.FingerprintModel, System_Device_Reader_Fingerprint.FingerprintDeviceID,"
            SQL += "     System_Device_Reader_Fingerprint.FingerprintIP, System_Device_Reader_Fingerprint.FingerprintPort"
            SQL += " FROM"
            SQL += "     System_Device_Reader_Fingerprint INNER JOIN"
            SQL += "     Data_AccessRight_Detail ON System_Device_Reader_Fingerprint.SystemWorkID = Data_AccessRight_Detail.SystemWorkID AND "
            SQL += "     System_Device_Reader_Fingerprint.DeviceID = Data_AccessRight_Detail.DeviceID AND "
            SQL += "     System_Device_Reader_Fingerprint.ReaderID = Data_AccessRight_Detail.ReaderID"
            SQL += " WHERE "
            SQL += "     ReaderEnable = N'1'  AND (FingerprintModel = N'" + SqlText(itm2011) + "' OR FingerprintModel = N'" + SqlText(itm2012) + "')"
            ' Matches a detail row whose AccessRightID equals any of the ten slots. Unused slots
            ' are empty strings and turn into AccessRightID = N'' terms.
            SQL += "     AND (AccessRightID = N'" + SqlText(mAccessRightIDs0) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs1) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs2) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs3) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs4) + "' OR "
            SQL += "                 AccessRightID = N'" + SqlText(mAccessRightIDs5) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs6) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs7) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs8) + "' OR AccessRightID = N'" + SqlText(mAccessRightIDs9) + "')"
            ' Drops detail rows with an empty ID, so blank slots match nothing. With only slot 1
            ' set to AR01, the nine N'' terms find no rows and only AR01 readers remain.
            SQL += "     AND  AccessRightID <> N''"
            ' With itmAll every qualifying reader is used. Otherwise only the named reader is
            ' used, which is how SetAllEnrollData limits each call to one device.
            If paFingerprintDevice <> itmAll Then
                SQL += " AND ReaderName = N'" + SqlText(paFingerprintDevice) + "'"
            End If
            SQL += " ORDER BY FingerprintDeviceID ASC"

            rsData = DatabaseHelper.cmdExcuteReader(SQL)

            ' A reader linked to several of the person's access rights comes back once per
            ' matching right. It is then contacted and registered once for each of those rows.
            Do While rsData.Read
                mDeviceName = rsData.Item("ReaderName").ToString

                mWaitForm.Caption = msg9202 + " - " + paEmpID + " - " + paEmpName + " - " + mDeviceName
                ' Lets the wait dialog repaint its new caption while the loop holds the UI thread.
                System.Windows.Forms.Application.DoEvents()

                mDeviceInfo = LoadDeviceConnectionInfo(mDeviceName)

                ' Readers without an IP address are skipped silently and do not change the result.
                If mDeviceInfo.sIPAddress <> "" Then

                    ' Closes any session left by an earlier reader, so the connect that follows
                    ' starts clean.
                    Call DisconnectDevice()
                    If ConnectDevice(mDeviceInfo.sIPAddress, mDeviceInfo.sPort, mDeviceInfo.sDeviceID, mDeviceInfo.sDeviceType) Then
                        ' paFingerReg is passed through to RegisterFingerprintData along with the
                        ' card, enroll number and password.
                        mResult = RegisterFingerprintData(paEmpID, paCardNo, paEnrollNumber, paPassword, paEmpName, paFingerReg)

                        If Not mResult Then
                            MsgBox(mDeviceName + vbCr + vbCr + lbEnrEmployeeID.Text + ": " + paEmpID + vbCr + _
                                                          lbEnrName.Text + ": " + paEmpName + vbCr + vbCr + _
                                                        msg1705, _
                                                        MsgBoxStyle.Exclamation, "VantagePoint")
                            ' The failure is recorded and the loop goes on to the remaining
                            ' readers.
                            mSetEnrollData = False
                        End If
                    Else
                        Call DisconnectDevice()
                        mSetEnrollData = False
                        ' Restores the normal cursor so the message box is not shown under the
                        ' wait cursor.
                        Cursor.Current = Cursors.Default
                        MsgBox(msg1612 + vbCr + vbCr + mDeviceName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                    End If

                    ' Runs after both the success and the failure branch, so no reader stays
                    ' connected when the loop moves on.
                    Call DisconnectDevice()

                End If
            Loop
            rsData.Close()

            Cursor.Current = Cursors.Default

        Finally
            ' Disposes the wait dialog even if a query or device call throws.
            If mWaitForm IsNot Nothing Then mWaitForm.Dispose()
        End Try

        Return mSetEnrollData
    End Function
    ''' <summary>
    ''' Removes one enroll number from every enabled reader of the two configured models, then
    ''' reloads the person's data. Returns False if any reader could not be connected or the removal
    ''' failed.
    ''' </summary>
    Function DeleteEnrollData(ByVal paEnrollNumber As String, _
                              ByVal paEmpId As String, paEmpName As String, paCardNumber As String) As Boolean
        Dim mResult As Boolean
        Dim SQL As String = ""
        Dim rsData As OleDb.OleDbDataReader
        Dim mDeviceName As String = ""
        Dim mAccessRightIDs As String = ""
        Dim mFingerprintDeviceID As String = ""
        Dim mFingerprintAddress As String = ""
        Dim mDeleteEnrollData As Boolean = True
        Dim mDeviceInfo As New DeviceConnectionInfo
        Dim mWaitForm As DevExpress.Utils.WaitDialogForm

        Cursor.Current = Cursors.WaitCursor
        mWaitForm = New DevExpress.Utils.WaitDialogForm(msg9201 + " - " + paEmpId + " - " + paEmpName, msg0901 + " - " + itm9201 + "/" + itm9203, New System.Drawing.Size(1200, 80))

        Try
            ' Fingerprint Device
            SQL = "SELECT * FROM System_Device_Reader_Fingerprint"
            ' Not limited to the person's access rights. Every enabled reader of the two models is
            ' asked to drop the enroll number.
            SQL += " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" + SqlText(itm2011) + "' OR FingerprintModel = N'" + SqlText(itm2012) + "')"
            SQL += " ORDER BY FingerprintDeviceID ASC"

            rsData = DatabaseHelper.cmdExcuteReader(SQL)
            Do While rsData.Read
                mDeviceName = rsData.Item("ReaderName").ToString

                mWaitForm.Caption = msg9203 + " - " + paEmpId + " - " + paEmpName + " - " + mDeviceName
                System.Windows.Forms.Application.DoEvents()

                mDeviceInfo = LoadDeviceConnectionInfo(mDeviceName)

                If mDeviceInfo.sIPAddress <> "" Then

                    Call DisconnectDevice()
                    If ConnectDevice(mDeviceInfo.sIPAddress, mDeviceInfo.sPort, mDeviceInfo.sDeviceID, mDeviceInfo.sDeviceType) Then
                        ' Removal is keyed on the enroll number alone; the employee ID and name
                        ' are used only in captions and messages.
                        mResult = UnregisterFingerprintData(paEnrollNumber) ' Unregister BioStation Device Data
                        If Not mResult Then
                            MsgBox(mDeviceName + vbCr + vbCr + lbEnrEmployeeID.Text + ": " + paEmpId + vbCr + _
                                                       lbEnrName.Text + ": " + paEmpName + vbCr + vbCr + _
                                                     msg1705, _
                                                     MsgBoxStyle.Exclamation, "VantagePoint")
                            mDeleteEnrollData = False
                        End If
                    Else
                        ' Connection failure marks the whole result False, but the remaining
                        ' readers are still processed.
                        Call DisconnectDevice()
                        mDeleteEnrollData = False
                        Cursor.Current = Cursors.Default
                        MsgBox(msg1612 + vbCr + vbCr + mDeviceName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                    End If

                    Call DisconnectDevice()

                End If
            Loop
            rsData.Close()

            ' Reloads the person's fingerprint data after all readers have been handled.
            Call LoadFingerprintData(paEmpId)

            Cursor.Current = Cursors.Default
        Finally
            If mWaitForm IsNot Nothing Then mWaitForm.Dispose()
        End Try

        Return mDeleteEnrollData
    End Function

    ''' <summary>
    ''' Batch registration. For each selected reader, each person returned by mBatchCardHolderSQL
    ''' and each of that person's stored fingerprint rows, it calls SetEnrollData for that reader.
    ''' Returns False if any call failed.
    ''' </summary>
    Function SetAllEnrollData(ByVal paDevice As String) As Boolean
        Dim mResult As Boolean = True
        Dim SQL As String = ""
        Dim rsDeviceData As OleDb.OleDbDataReader
        Dim rsPerson As OleDb.OleDbDataReader
        Dim rsFingerprint As OleDb.OleDbDataReader
        Dim mFingerprintUse As Boolean
        Dim mPersonID As String
        Dim mPersonName As String
        Dim mIDRF As String
        Dim mEnrollNumber As String
        Dim mPassword As String
        Dim mDeviceName As String = ""
        Dim mSetSuccessStatus As Boolean = True
        Dim mFinalResult As Boolean = True
        Dim mCounter As Integer
        Dim mCurrentPersonID As String
        Dim mWaitForm As DevExpress.Utils.WaitDialogForm

        Cursor.Current = Cursors.WaitCursor
        mWaitForm = New DevExpress.Utils.WaitDialogForm(msg9201, msg0901 + " - " + itm9201 + "/" + itm9203, New System.Drawing.Size(1200, 80))

        Try
            ' itmAll selects enabled readers of the two models in FingerprintDeviceID order. A
            ' specific name selects that enabled reader with no model filter and no ordering.
            If paDevice = itmAll Then
                SQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                SQL += " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" + SqlText(itm2011) + "' OR FingerprintModel = N'" + SqlText(itm2012) + "')"
                SQL += " ORDER BY FingerprintDeviceID ASC"
            Else
                SQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                SQL += " WHERE ReaderEnable = N'1' AND ReaderName = N'" + SqlText(paDevice) + "'"
            End If
            mCounter = 0

            rsDeviceData = DatabaseHelper.cmdExcuteReader(SQL)

            Do While rsDeviceData.Read
                mDeviceName = rsDeviceData.Item("ReaderName").ToString

                ' The counter restarts for each reader, so the caption number counts registrations
                ' on the current reader only.
                mCounter = 0

                ' mBatchCardHolderSQL is a form-level query that decides which people take part in
                ' the batch.
                rsPerson = DatabaseHelper.cmdExcuteReader(mBatchCardHolderSQL)
                Do While rsPerson.Read
                    mCurrentPersonID = rsPerson.Item("PersonID").ToString

                    mPersonID = rsPerson.Item("PersonID").ToString
                    mPersonName = rsPerson.Item("PersonLastName").ToString

                    mWaitForm.Caption = msg9201 + " - " + mDeviceName + " - " + mPersonID + " - " + mPersonName
                    ' Fingerprint Info
                    SQL = "SELECT * FROM Data_Person_Fingerprint_BS"
                    ' A person with several rows in Data_Person_Fingerprint_BS is sent once per
                    ' row. A person with no rows is not sent at all.
                    SQL += " WHERE PersonID = N'" + SqlText(mCurrentPersonID) + "'"
                    rsFingerprint = DatabaseHelper.cmdExcuteReader(SQL)
                    Do While rsFingerprint.Read

                        mPersonID = rsFingerprint.Item("PersonID").ToString
                        mIDRF = rsFingerprint.Item("IDRF").ToString
                        mEnrollNumber = rsFingerprint.Item("EnrollNo").ToString
                        mPassword = rsFingerprint.Item("Password").ToString
                        ' The name comes from Data_Person by the row's PersonID and replaces the
                        ' name taken from the batch query.
                        mPersonName = getFieldValue("PersonLastName", "Data_Person", "PersonID", mPersonID)

                        ' Takes the finger-use flag from GetFingerUseOrNotBS for each person
                        ' instead of from the row.
                        mFingerprintUse = GetFingerUseOrNotBS(mPersonID)

                        mCounter = mCounter + 1
                        ' For example, the third registration on a reader shows the reader name
                        ' followed by (3), then the ID and name.
                        mWaitForm.Caption = msg9202 + " - " + mDeviceName + " (" + CStr(mCounter) + ") - " + mPersonID + " - " + mPersonName

                        ' Passing mDeviceName as the device filter makes SetEnrollData reach only
                        ' this reader. SetEnrollData still requires one of the person's access
                        ' rights to link to it, and it shows its own wait dialog for the call.
                        mResult = SetEnrollData(mPersonID, mPersonName, mIDRF, mEnrollNumber, mPassword, mDeviceName, mFingerprintUse)
                        If Not mResult Then
                            ' A failure is remembered and the batch goes on with the next row.
                            mFinalResult = False
                        End If

                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    rsFingerprint.Close()
                Loop
                rsPerson.Close()
            Loop
            rsDeviceData.Close()

            Cursor.Current = Cursors.Default
        Finally
            If mWaitForm IsNot Nothing Then mWaitForm.Dispose()
        End Try

        Return mFinalResult
    End Function
    ''' <summary>
    ''' Clears all users from the reader chosen in cbeFingerprintDeviceBatch, or from every enabled
    ''' reader of the two models when itmAll is chosen. Returns False if any reader failed.
    ''' </summary>
    Function DeleteAllEnrollData() As Boolean
        Dim mResult As Boolean = True
        Dim SQL As String = ""
        Dim rsData As OleDb.OleDbDataReader
        Dim mDeviceName As String = ""
        Dim mAccessRightIDs As String = ""
        Dim mFingerprintDeviceID As String = ""
        Dim mFingerprintAddress As String = ""
        Dim mFinalResult As Boolean = True
        Dim mDeviceInfo As New DeviceConnectionInfo
        Dim mWaitForm As DevExpress.Utils.WaitDialogForm

        Cursor.Current = Cursors.WaitCursor
        mWaitForm = New DevExpress.Utils.WaitDialogForm(msg9203, msg0901 + " - " + itm9201 + "/" + itm9203, New System.Drawing.Size(1200, 80))

        Try
            ' The target comes from the batch combo box on the form, not from a parameter, so the
            ' current UI selection decides which readers are wiped.
            If cbeFingerprintDeviceBatch.Text = itmAll Then
                SQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                SQL += " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" + SqlText(itm2011) + "' OR FingerprintModel = N'" + SqlText(itm2012) + "')"
                SQL += " ORDER BY FingerprintDeviceID ASC"
            Else
                SQL = "SELECT * FROM System_Device_Reader_Fingerprint"
                SQL += " WHERE ReaderEnable = N'1' AND ReaderName = N'" + SqlText(cbeFingerprintDeviceBatch.Text) + "'"
            End If

            rsData = DatabaseHelper.cmdExcuteReader(SQL)

            Do While rsData.Read
                mDeviceName = rsData.Item("ReaderName").ToString

                mWaitForm.Caption = msg9203 + " - " + mDeviceName
                System.Windows.Forms.Application.DoEvents()

                mDeviceInfo = LoadDeviceConnectionInfo(mDeviceName)

                If mDeviceInfo.sIPAddress <> "" Then

                    Call DisconnectDevice()
                    If ConnectDevice(mDeviceInfo.sIPAddress, mDeviceInfo.sPort, mDeviceInfo.sDeviceID, mDeviceInfo.sDeviceType) Then
                        ' Deletes every user stored on the connected reader, not one person. The
                        ' call receives m_Handle, and only a return value of 0 counts as success.
                        mResult = BioStationSDK.BS_DeleteAllUser(m_Handle) = 0 ' Unregister BioStation Device Data
                        If Not mResult Then
                            MsgBox(msg1705 + vbCr + vbCr + mDeviceName, MsgBoxStyle.Exclamation, "VantagePoint")
                            mFinalResult = False
                        End If
                    Else
                        ' Connection failure marks the result False and the loop continues with
                        ' the next reader.
                        Call DisconnectDevice()
                        mFinalResult = False
                        Cursor.Current = Cursors.Default
                        MsgBox(msg1612 + vbCr + vbCr + mDeviceName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                    End If

                    Call DisconnectDevice()

                End If
            Loop
            rsData.Close()

            Cursor.Current = Cursors.Default
        Finally
            If mWaitForm IsNot Nothing Then mWaitForm.Dispose()
        End Try

        Return mFinalResult
    End Function
    ''' <summary>
    ''' Opens the USB enrollment form with the current employee, card, enroll number and password,
    ''' then refreshes this form's fingerprint display.
    ''' </summary>
    Private Sub btEnrollByUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnrollByUSB.Click
        ' The values go to the default form instance's fields before ShowDialog, so the dialog has
        ' them when it opens.
        My.Forms.FingerprintManagementBioMini_Enroll.gPersonID = Trim(tbEmployeeID.Text)
        My.Forms.FingerprintManagementBioMini_Enroll.gIDRF = Trim(tbCardNo.Text)
        My.Forms.FingerprintManagementBioMini_Enroll.gEnrollNumber = Trim(tbEnrollNumber.Text)
        My.Forms.FingerprintManagementBioMini_Enroll.gPassword = Trim(tbEnrollPassword.Text)
        ' Sets the enrollment dialog's device type to itm2011 every time.
        My.Forms.FingerprintManagementBioMini_Enroll.gFingerprintDeviceType = itm2011 ' Default Device Type
        ' ShowDialog blocks until the enrollment form closes.
        My.Forms.FingerprintManagementBioMini_Enroll.ShowDialog()

        ' Runs only after the dialog has closed, so the display shows whatever is stored for the
        ' trimmed employee ID at that moment.
        Dim mUserFingerprintInfo As UserFingerprintInfo = LoadFingerprintData(Trim(tbEmployeeID.Text))
        Call ShowFingerprintData(mUserFingerprintInfo)

    End Sub

    ' Language 
    ' Msg 09
    ' ComboBoxItems
End Class
