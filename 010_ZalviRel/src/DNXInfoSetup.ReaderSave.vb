Imports CyteTecon

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Validates the form, reads every reader editor into strings and writes them back for the
    ''' reader identified by m_DeviceID and m_ReaderID. Two UPDATE statements rewrite the reader and
    ''' function rows, and the fingerprint and iris rows are deleted and re-inserted. Returns False
    ''' when validation or the name check fails, and True once all the commands have been sent.
    ''' </summary>
    Private Function SaveReaderData() As Boolean
        Dim flagReturn As Boolean
        Dim strCommand As String = ""

        Dim gSFCModel As String
        Dim gSFCDeviceID As String
        Dim gSFCIPAddress As String
        Dim gSFCPort As String

        Dim gSFCIrisModel As String
        Dim gSFCIrisIP As String
        Dim gSFCIrisSEID As String
        Dim gSFCIrisUserID As String
        Dim gSFCIrisPassword As String

        Dim ReaderEnableSWStatus As String
        Dim ReaderEnableIrisStatus As String

        Dim SystemWorkID As String
        Dim ReaderID As String = ""
        Dim ReaderName As String
        Dim ReaderEnable As String
        Dim ReaderInOrOut As String
        Dim ReaderNotification As String
        Dim ReaderMemo As String

        Dim ReaderAccessLevel As String
        Dim ReaderMode As String
        Dim ReaderModelLevel As String
        Dim ReaderModeTimeschedule As String
        Dim ReaderAntipassbackLevel As String
        Dim ReaderAntipassbackModeLevel As String
        Dim ReaderAntipassbackEnable As String
        Dim ReaderAntipassbackType As String
        Dim ReaderAntipassbackTimedDelayEnable As String
        Dim ReaderAntipassbackTimedDelay As String
        Dim ReaderArmDisarmDelayEnable As String
        Dim ReaderArmDisarmDelayTime As String
        Dim ReaderSupervisedEnable As String
        Dim ReaderSupervisedData As String
        Dim ReaderDuressEnable As String
        Dim ReaderDuressCode As String
        Dim ReaderCountEnable As String
        Dim ReaderCount As String
        Dim ReaderTryOutAlarmEnable As String
        Dim ReaderTryOutAlarmCount As String
        Dim ReaderTryOutAlarmResetTime As String
        Dim ReaderArmDisarmLevel As String
        Dim ReaderPINLevel As String
        Dim ReaderVisitorLevel As String
        Dim ReaderTimeschedule As String
        Dim ReaderWiegandType As String

        flagReturn = False

        ' ValidCheckReader has already focused the bad editor and shown its message, so this
        ' method only stops here, before any SQL is built.
        If ValidCheckReader() = False Then
            Exit Function
        End If

        ' This matches the "1" that ValidCheckReader compares SystemWorkID against, so the
        ' duplicate checks and this save address the same rows.
        SystemWorkID = "1"  'Root ID
        ReaderID = Trim(cbeReaderID.Text).ToString
        ReaderName = Trim(teReaderName.Text)
        ReaderEnable = IIf(ceRdReaderEnable.Checked = True, "1", "0")
        ' Assigning an Integer SelectedIndex to a String stores its digits. For example, item 2
        ' becomes "2", which DisplaySelectedReaderData later turns back into the same list
        ' position, so the item order in each combo box must stay fixed.
        ReaderInOrOut = cbeRdInOut.SelectedIndex
        ReaderAccessLevel = cbeRdAccessLevel.SelectedIndex
        ReaderModelLevel = cbeRdOPModeLevel.SelectedIndex
        ReaderAntipassbackLevel = cbeRdAPBLevel.SelectedIndex
        ReaderAntipassbackModeLevel = cbeRdAPBModeLevel.SelectedIndex
        ReaderArmDisarmLevel = cbeRdArmDisarmLevel.SelectedIndex
        ReaderVisitorLevel = cbeRdVisitorLevel.SelectedIndex
        ReaderPINLevel = cbeRdPINLevel.SelectedIndex
        ReaderMode = cbeRdOPMode.SelectedIndex
        ' When no ID is found for the selected text, "0" is stored instead of an empty string. The
        ' same rule applies to the reader time schedule below.
        ReaderModeTimeschedule = getID("", cbeRdOPModeTimeschedule.Text, "Timeschedule")
        ReaderModeTimeschedule = IIf(ReaderModeTimeschedule = "", "0", ReaderModeTimeschedule)
        ReaderTimeschedule = getID("", cbeRdTimeschedule.Text, "Timeschedule")
        ReaderTimeschedule = IIf(ReaderTimeschedule = "", "0", ReaderTimeschedule)
        ' The Wiegand type is saved as its full text, such as "0: Auto", not as an index, so the
        ' display can put it straight back into cbeRdWiegandType.Text.
        ReaderWiegandType = cbeRdWiegandType.Text

        ReaderAntipassbackEnable = IIf(ceRdAPBModeEnable.Checked = True, "1", "0")
        ReaderAntipassbackType = cbeRdAPBMode.SelectedIndex
        ReaderAntipassbackTimedDelayEnable = IIf(ceRdTimedAPBDelayTimeEnable.Checked = True, "1", "0")
        ReaderAntipassbackTimedDelay = cbeRdTimedAPBDelayTime.SelectedIndex

        ReaderDuressEnable = IIf(ceRdDuressModeEnable.Checked = True, "1", "0")
        ReaderDuressCode = Trim(teRdDuressMode.Text)
        ReaderSupervisedEnable = IIf(ceRdSupervisorDataEnable.Checked = True, "1", "0")
        ReaderSupervisedData = Trim(teRdSupervisorData.Text)
        ReaderCountEnable = IIf(ceRdCreditEnable.Checked = True, "1", "0")
        ReaderCount = Trim(teRdCredit.Text)
        ReaderTryOutAlarmEnable = IIf(ceRdTryoutCountEnable.Checked = True, "1", "0")
        ReaderTryOutAlarmCount = Trim(teRdTryoutCount.Text)
        ReaderTryOutAlarmResetTime = cbeRdTryoutResetTime.SelectedIndex
        ReaderArmDisarmDelayEnable = IIf(ceRdArmDelayTimeEnable.Checked = True, "1", "0")
        ReaderArmDisarmDelayTime = cbeRdArmDelayTime.SelectedIndex

        ReaderNotification = IIf(ceRdNotification.Checked = True, "1", "0")

        ' The memo is always written as an empty string, whatever the column held before.
        ReaderMemo = ""

        ReaderEnableSWStatus = IIf(ceRdFingerprintDeviceEnable.Checked = True, "1", "0")
        gSFCModel = cbeRdFingerprintModel.Text.Trim
        gSFCDeviceID = teRdFingerprintDeviceID.Text.Trim
        gSFCIPAddress = teRdFingerprintIPAddress.Text.Trim
        gSFCPort = teRdFingerprintPort.Text.Trim

        ReaderEnableIrisStatus = IIf(ceRdIrisDeviceEnable.Checked = True, "1", "0")
        gSFCIrisModel = cbeRdIrisModel.Text.Trim
        gSFCIrisIP = teRdIrisIPAddress.Text.Trim
        gSFCIrisSEID = teRdIrisSecurityID.Text.Trim
        gSFCIrisUserID = teRdIrisUserID.Text.Trim
        gSFCIrisPassword = teRdIrisPassword.Text.Trim

        ' The duplicate check runs only when the name differs from m_ReaderName, which this method
        ' updates at its end. The reader's own row therefore never counts as a duplicate of
        ' itself.
        If m_ReaderName <> ReaderName Then
            If CheckReaderNameDuplicate(ReaderName) = True Then
                MsgBox(msg0003, MsgBoxStyle.Exclamation, "VantagePoint")
                teReaderName.Focus()
                Exit Function
            End If
        End If

        'Update System_Device_Reader

        strCommand = "UPDATE System_Device_Reader"
        ' Both SET and WHERE use m_DeviceID and m_ReaderID, not the text in cbeReaderID. The key
        ' columns are written back with their own values, so the row stays with the same reader.
        strCommand = strCommand & " SET SystemWorkID = N'" & SystemWorkID & "',"
        strCommand = strCommand & " DeviceID = N'" & m_DeviceID & "',"
        strCommand = strCommand & " ReaderID = N'" & m_ReaderID & "',"
        strCommand = strCommand & " ReaderName = N'" & Replace(ReaderName, "'", "''") & "',"
        strCommand = strCommand & " ReaderEnable = N'" & ReaderEnable & "',"
        strCommand = strCommand & " ReaderInOut = N'" & ReaderInOrOut & "',"
        ' CInt requires m_DeviceID to be numeric text; for example "007" is written as "7", and
        ' non-numeric text raises a conversion error before any command runs.
        strCommand = strCommand & " ReaderGlobalControllerID = N'" & CInt(m_DeviceID) & "',"
        strCommand = strCommand & " ReaderGlobalReaderID = N'" & m_ReaderID & "',"
        strCommand = strCommand & " ReaderNotification = N'" & ReaderNotification & "',"
        strCommand = strCommand & " ReaderMemo = N'" & ReaderMemo & "',"
        ' The timestamp is sent as text in yyyy-MM-dd HH:mm:ss form, for example 2-digit months
        ' and a 24-hour clock, and it is rebuilt for each statement.
        strCommand = strCommand & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strCommand = strCommand & " LastUpdateLoginID = N'" & gLoginID & "',"
        strCommand = strCommand & " LastUpdateIP = N'192.0.0.1'"
        strCommand = strCommand & " WHERE SystemWorkID = N'" & SystemWorkID & "'"
        strCommand = strCommand & " AND DeviceID = N'" & m_DeviceID & "'"
        strCommand = strCommand & " AND ReaderID =N'" & m_ReaderID & "'"
        cmdExcuteNonQuery(strCommand)

        strCommand = "UPDATE System_Device_Reader_Function"
        strCommand = strCommand & " SET SystemWorkID = N'" & SystemWorkID & "',"
        strCommand = strCommand & " DeviceID = N'" & m_DeviceID & "',"
        strCommand = strCommand & " ReaderID = N'" & m_ReaderID & "',"
        ' ReaderAccessEnable takes the same ceRdReaderEnable flag as ReaderEnable, and
        ' DisplaySelectedReaderData reads that checkbox back from ReaderAccessEnable.
        strCommand = strCommand & " ReaderAccessEnable = N'" & ReaderEnable & "',"
        strCommand = strCommand & " ReaderAccessLevel = N'" & ReaderAccessLevel & "',"
        strCommand = strCommand & " ReaderModeLevel= N'" & ReaderModelLevel & "',"
        strCommand = strCommand & " ReaderAntipassbackLevel = N'" & ReaderAntipassbackLevel & "',"
        strCommand = strCommand & " ReaderAntipassbackModeLevel = N'" & ReaderAntipassbackModeLevel & "',"
        strCommand = strCommand & " ReaderPINLevel = N'" & ReaderPINLevel & "',"
        strCommand = strCommand & " ReaderVisitorLevel = N'" & ReaderVisitorLevel & "',"
        strCommand = strCommand & " ReaderArmDisarmLevel = N'" & ReaderArmDisarmLevel & "',"
        strCommand = strCommand & " ReaderTimeschedule = N'" & ReaderTimeschedule & "',"
        strCommand = strCommand & " ReaderMode = N'" & ReaderMode & "',"
        strCommand = strCommand & " ReaderModeTimeschedule = N'" & ReaderModeTimeschedule & "',"
        strCommand = strCommand & " ReaderAntipassbackEnable = N'" & ReaderAntipassbackEnable & "',"
        strCommand = strCommand & " ReaderAntipassbackType = N'" & ReaderAntipassbackType & "',"
        strCommand = strCommand & " ReaderAntipassbackTimedDelayEnable = N'" & ReaderAntipassbackTimedDelayEnable & "',"
        strCommand = strCommand & " ReaderAntipassbackTimedDelay = N'" & ReaderAntipassbackTimedDelay & "',"
        ' The "1"/"0" string converts to Boolean for IIf. With the delay box ticked and item 3
        ' chosen, "3" is stored; with it unticked, 0 is stored whatever the combo box shows.
        strCommand = strCommand & " ReaderArmDisarmDelayTime = N'" & IIf(ReaderArmDisarmDelayEnable, ReaderArmDisarmDelayTime, 0) & "'" & ","
        strCommand = strCommand & " ReaderSupervisedEnable = N'" & ReaderSupervisedEnable & "',"
        strCommand = strCommand & " ReaderSupervisedData = N'" & Replace(ReaderSupervisedData, "'", "''") & "',"
        strCommand = strCommand & " ReaderDuressEnable = N'" & ReaderDuressEnable & "',"
        strCommand = strCommand & " ReaderDuressCode = N'" & Replace(ReaderDuressCode, "'", "''") & "',"
        strCommand = strCommand & " ReaderCountEnable = N'" & ReaderCountEnable & "',"
        ' The count type is always written as "0"; no editor on this form sets it.
        strCommand = strCommand & " ReaderCountType = N'" & "0" & "',"
        strCommand = strCommand & " ReaderCount = N'" & Replace(ReaderCount, "'", "''") & "',"
        strCommand = strCommand & " ReaderTryOutAlarmEnable = N'" & ReaderTryOutAlarmEnable & "',"
        strCommand = strCommand & " ReaderTryOutAlarmCount = N'" & Replace(ReaderTryOutAlarmCount, "'", "''") & "',"
        strCommand = strCommand & " ReaderTryOutAlarmResetTime = N'" & ReaderTryOutAlarmResetTime & "',"
        strCommand = strCommand & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strCommand = strCommand & " LastUpdateLoginID = N'" & gLoginID & "',"
        strCommand = strCommand & " LastUpdateIP = N'192.0.0.1',"
        strCommand = strCommand & " ReaderWiegandType = N'" & Replace(ReaderWiegandType, "'", "''") & "'"
        strCommand = strCommand & " WHERE SystemWorkID = N'" & SystemWorkID & "'"
        strCommand = strCommand & " AND DeviceID = N'" & m_DeviceID & "'"
        strCommand = strCommand & " AND ReaderID =N'" & m_ReaderID & "'"
        cmdExcuteNonQuery(strCommand)

        'Fingerprint
        strCommand = "DELETE FROM System_Device_Reader_Fingerprint"
        ' Deleting before the conditional insert means a fingerprint row exists only while its
        ' checkbox is ticked. Unticking the box removes the stored model, device ID, IP and port.
        strCommand = strCommand & " WHERE SystemWorkID = N'" & SystemWorkID & "'" & " AND DeviceID = N'" & m_DeviceID & "'" & " AND ReaderID = N'" & m_ReaderID & "'"
        cmdExcuteNonQuery(strCommand)

        If ReaderEnableSWStatus = "1" Then
            strCommand = "INSERT INTO System_Device_Reader_Fingerprint"
            strCommand = strCommand & " (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, FingerprintModel, FingerprintDeviceID, FingerprintIP, FingerprintPort, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strCommand = strCommand & " VALUES("
            strCommand = strCommand & "N'" & SystemWorkID & "',"
            strCommand = strCommand & "N'" & m_DeviceID & "',"
            strCommand = strCommand & "N'" & m_ReaderID & "',"
            ' ReaderEnableSWStatus can only be "1" inside this branch, so every inserted
            ' fingerprint row is enabled.
            strCommand = strCommand & "N'" & ReaderEnableSWStatus & "',"
            strCommand = strCommand & "N'" & Replace(ReaderName, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCModel, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCDeviceID, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCIPAddress, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCPort, "'", "''") & "',"
            strCommand = strCommand & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strCommand = strCommand & "N'" & gLoginID & "',"
            strCommand = strCommand & "N'" & "127.0.0.1" & "')"
            cmdExcuteNonQuery(strCommand)

            ' CheckAndLoadFingerprintCommServerUC is called with itm2021 only when gSWMain_Server
            ' is True, and only after the new fingerprint row has been inserted.
            If gSWMain_Server = True Then
                CheckAndLoadFingerprintCommServerUC(itm2021)
            End If
        End If

        'Iris
        strCommand = "DELETE FROM System_Device_Reader_Iris"
        ' The iris table follows the same delete-then-insert rule, so unticking the iris checkbox
        ' drops its stored settings.
        strCommand = strCommand & " WHERE SystemWorkID = N'" & SystemWorkID & "'" & " AND DeviceID = N'" & m_DeviceID & "'" & " AND ReaderID = N'" & m_ReaderID & "'"
        cmdExcuteNonQuery(strCommand)

        If ReaderEnableIrisStatus = "1" Then
            strCommand = "INSERT INTO System_Device_Reader_Iris"
            strCommand = strCommand & " (SystemWorkID, DeviceID, ReaderID, ReaderEnable, ReaderName, IrisModel, IrisIP, IrisSecurityID, IrisUserID, IrisPassword, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strCommand = strCommand & " VALUES("
            strCommand = strCommand & "N'" & SystemWorkID & "',"
            strCommand = strCommand & "N'" & m_DeviceID & "',"
            strCommand = strCommand & "N'" & m_ReaderID & "',"
            strCommand = strCommand & "N'" & ReaderEnableIrisStatus & "',"
            strCommand = strCommand & "N'" & Replace(ReaderName, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCIrisModel, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCIrisIP, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCIrisSEID, "'", "''") & "',"
            strCommand = strCommand & "N'" & Replace(gSFCIrisUserID, "'", "''") & "',"
            ' The password is stored as the trimmed text of teRdIrisPassword, with apostrophes
            ' doubled like the other free-text fields.
            strCommand = strCommand & "N'" & Replace(gSFCIrisPassword, "'", "''") & "',"
            strCommand = strCommand & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strCommand = strCommand & "N'" & gLoginID & "',"
            strCommand = strCommand & "N'" & "127.0.0.1" & "')"
            cmdExcuteNonQuery(strCommand)
        End If

        ' Recording the saved name makes the next save skip the duplicate check unless the name is
        ' edited again.
        m_ReaderName = ReaderName

        flagReturn = True
        Return flagReturn
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure. Empty-field and length
    ''' failures focus the editor and attach a message through ErrorProvider; address and device ID
    ''' clashes show a message box. An early Exit Function returns the Boolean default, False.
    ''' </summary>
    Private Function ValidCheckReader() As Boolean
        Dim flagReturn As Boolean
        Dim strCommand, strT As String
        Dim rd0 As OleDb.OleDbDataReader
        Dim SystemWorkID, DeviceID, ReaderID As String
        Dim rd As OleDb.OleDbDataReader
        Dim strT1, strCommand1 As String
        Dim SystemWorkID1, DeviceID1, ReaderID1 As String

        With cbeReaderID
            ' The first three required-field checks compare the raw text with "", while
            ' SaveReaderData trims the values it saves.
            If .Text = "" Then
                flagReturn = False
                .Focus()
                ErrorProvider.SetError(cbeReaderID, msg0061)
                Exit Function
            End If
        End With

        With teReaderName
            If .Text = "" Then
                flagReturn = False
                .Focus()
                ErrorProvider.SetError(teReaderName, msg0019)
                Exit Function
            End If
        End With

        With cbeRdInOut
            If .Text = "" Then
                flagReturn = False
                .Focus()
                ErrorProvider.SetError(cbeRdInOut, msg0020)
                Exit Function
            End If
        End With

        With cbeRdOPMode
            If .Text = "" Then
                flagReturn = False
                .Focus()
                ErrorProvider.SetError(cbeRdOPMode, msg0021)
                Exit Function
            End If
        End With

        With teReaderName
            ' The 50-character limit is measured on the untrimmed text, so leading and trailing
            ' spaces count toward it.
            If .Text.Length > 50 Then
                flagReturn = False
                .Focus()
                ErrorProvider.SetError(teReaderName, msg0022)
                Exit Function
            End If
        End With

        With ceRdFingerprintDeviceEnable
            ' These lookups run only when fingerprint support is ticked; with it unticked, no
            ' address or device ID check is made.
            If .Checked = True Then
                strT1 = "1"
                Cursor.Current = Cursors.WaitCursor
                strCommand1 = "SELECT * FROM System_Device_Reader_Fingerprint"
                strCommand1 = strCommand1 & " WHERE FingerprintIP = N'" & Replace(teRdFingerprintIPAddress.Text.Trim, "'", "''") & "'"
                rd = cmdExcuteReader(strCommand1)
                ' Each row with the same fingerprint IP must belong to this reader (work ID "1",
                ' m_DeviceID, m_ReaderID). For example, a row under DeviceID "2" while m_DeviceID
                ' is "1" shows msg1621 and rejects the save. No matching row passes.
                Do While rd.Read
                    SystemWorkID1 = rd("SystemWorkID").ToString
                    DeviceID1 = rd("DeviceID").ToString
                    ReaderID1 = rd("ReaderID").ToString
                    ' The empty Then branch means a row owned by this reader is accepted, and the
                    ' loop moves on to the next row.
                    If (SystemWorkID1 = strT1) And (DeviceID1 = m_DeviceID) And (ReaderID1 = m_ReaderID) Then
                    Else
                        MsgBox(msg1621, vbExclamation, "VantagePoint")
                        flagReturn = False
                        ' The reader is closed before leaving, because each failure path returns
                        ' directly from inside the loop.
                        rd.Close()
                        Exit Function
                    End If
                Loop
                rd.Close()

                ' The same ownership rule is applied to the fingerprint device ID, and a clash
                ' shows msg1622 instead.
                strCommand1 = "SELECT * FROM System_Device_Reader_Fingerprint"
                strCommand1 = strCommand1 & " WHERE FingerprintDeviceID = N'" & Replace(teRdFingerprintDeviceID.Text.Trim, "'", "''") & "'"
                rd = cmdExcuteReader(strCommand1)
                Do While rd.Read
                    SystemWorkID1 = rd("SystemWorkID").ToString
                    DeviceID1 = rd("DeviceID").ToString
                    ReaderID1 = rd("ReaderID").ToString
                    If (SystemWorkID1 = strT1) And (DeviceID1 = m_DeviceID) And (ReaderID1 = m_ReaderID) Then
                    Else
                        MsgBox(msg1622, vbExclamation, "VantagePoint")
                        flagReturn = False
                        rd.Close()
                        Exit Function
                    End If
                Loop
                rd.Close()
            End If
        End With

        ' Iris support is checked only by IP address, using the same rule that a matching row must
        ' belong to this reader. A clash shows msg1721.
        With ceRdIrisDeviceEnable
            If .Checked = True Then
                strT = "1"
                Cursor.Current = Cursors.WaitCursor
                strCommand = "SELECT * FROM System_Device_Reader_Iris"
                strCommand = strCommand & " WHERE IrisIP = N'" & Replace(teRdIrisIPAddress.Text.Trim, "'", "''") & "'"
                rd0 = cmdExcuteReader(strCommand)
                Do While rd0.Read
                    SystemWorkID = rd0("SystemWorkID").ToString
                    DeviceID = rd0("DeviceID").ToString
                    ReaderID = rd0("ReaderID").ToString
                    If (SystemWorkID = strT) And (DeviceID = m_DeviceID) And (ReaderID = m_ReaderID) Then
                    Else
                        MsgBox(msg1721, vbExclamation, "VantagePoint")
                        flagReturn = False
                        rd0.Close()
                        Exit Function
                    End If
                Loop
                rd0.Close()
            End If
        End With

        ' Reaching this line means every enabled check passed.
        flagReturn = True
        Return flagReturn
    End Function

    ''' <summary>
    ''' Looks up the name in System_Device_Reader, doubling apostrophes as the other queries do. Any
    ''' scalar result other than Nothing counts as a duplicate. SaveReaderData calls it only for a
    ''' changed name, so the reader's own row is not matched.
    ''' </summary>
    Private Function CheckReaderNameDuplicate(ByVal strT As String) As Boolean
        Dim strCommand As String
        Dim iCount As Object

        strCommand = "SELECT * FROM System_Device_Reader WHERE ReaderName = N'" & Replace(strT, "'", "''") & "'"
        iCount = cmdExcuteScalar(strCommand)

        If iCount = Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
