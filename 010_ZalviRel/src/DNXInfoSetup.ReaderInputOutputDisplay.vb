' Fills the device setup form's reader, input and output editors from the database for a chosen
' name, and logs out and disconnects when the form closes. Each display method builds its query
' from the name with single quotes doubled and reads every matching row into the controls, so the
' last row read wins. Each method closes one reader before it opens the next. The input and output
' methods first probe the controller table and fall back to the expansion board table when it has
' no rows. They record that choice in m_DeviceCtrlExpType and the selection's keys in the shared
' m_ fields. The reader method chains its queries, using keys from the reader row to select the
' matching function, fingerprint and iris rows.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports CyteTecon
Imports DevExpress.XtraGrid.Views.Base
Imports ZenneVio

Partial Public Class DNXInfoSetup
    Inherits XtraForm

    ''' <summary>
    ''' Loads a reader by name and then its function, fingerprint and iris settings; if the first
    ''' query returns Nothing, no control is touched and no later query runs.
    ''' </summary>
    Private Sub DisplaySelectedReaderData(ByVal strReaderName As String)
        Dim rd As OleDbDataReader
        Dim strSQL As String
        Dim strSystemWorkID As String = ""
        Dim strDeviceID As String = ""

        ' Doubling single quotes keeps the name inside the N'...' literal, e.g. Door's becomes
        ' N'Door''s'.
        strSQL = "SELECT * FROM System_Device_Reader WHERE ReaderName = N'" & Replace(strReaderName, "'", "''") & "'"
        rd = DatabaseHelper.cmdExcuteReader(strSQL)
        If Not rd Is Nothing Then
            ' Every matching row overwrites the same controls and locals, so with duplicate names
            ' the last row's values and keys are the ones shown and used below.
            While rd.Read
                strSystemWorkID = Trim(rd.Item("SystemWorkID").ToString)
                strDeviceID = Trim(rd.Item("DeviceID").ToString)
                Me.cbeReaderID.Text = Trim(rd.Item("ReaderID").ToString)
                Me.teReaderName.Text = Trim(rd.Item("ReaderName").ToString)
                ' The trimmed text is converted implicitly to an index, so ReaderInOut must hold
                ' numeric text within the combo's item range or the assignment throws.
                Me.cbeRdInOut.SelectedIndex = Trim(rd.Item("ReaderInOut").ToString)
                Me.ceRdNotification.Checked = IIf(rd.Item("ReaderNotification").ToString = "1", True, False)
            End While

            ' The reader is closed before the next query reuses the variable; strSystemWorkID and
            ' strDeviceID keep the values from the last row read.
            rd.Close()

            Dim strScheduleName As String

            ' The reader ID comes from cbeReaderID.Text, which the loop above just set, so this
            ' query must stay after the reader-row loop.
            strSQL = "SELECT * FROM System_Device_Reader_Function WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND ReaderID = N'" & Replace(Me.cbeReaderID.Text, "'", "''") & "'"
            rd = DatabaseHelper.cmdExcuteReader(strSQL)
            If Not rd Is Nothing Then
                While rd.Read
                    ' Only a stored "0" clears the checkbox; any other text, including an empty
                    ' one, leaves the reader access enabled.
                    Me.ceRdReaderEnable.Checked = IIf(Trim(rd.Item("ReaderAccessEnable").ToString) = "0", False, True)
                    Me.cbeRdAccessLevel.SelectedIndex = rd.Item("ReaderAccessLevel")
                    Me.cbeRdOPModeLevel.SelectedIndex = rd.Item("ReaderModeLevel")
                    Me.cbeRdAPBLevel.SelectedIndex = rd.Item("ReaderAntipassbackLevel")
                    Me.cbeRdAPBModeLevel.SelectedIndex = rd.Item("ReaderAntipassbackModeLevel")
                    Me.cbeRdArmDisarmLevel.SelectedIndex = rd.Item("ReaderArmDisarmLevel")
                    Me.cbeRdVisitorLevel.SelectedIndex = rd.Item("ReaderVisitorLevel")
                    Me.cbeRdPINLevel.SelectedIndex = rd.Item("ReaderPINLevel")
                    Me.cbeRdOPMode.SelectedIndex = rd.Item("ReaderMode")

                    ' The stored schedule value is passed to getName with an empty device
                    ' argument; an empty name is shown as itm1003 instead of a blank.
                    strScheduleName = CommonFunctions.getName("", rd.Item("ReaderModeTimeschedule"), "Timeschedule")
                    Me.cbeRdOPModeTimeschedule.Text = IIf(strScheduleName = "", itm1003, strScheduleName)
                    strScheduleName = CommonFunctions.getName("", rd.Item("ReaderTimeschedule"), "Timeschedule")
                    Me.cbeRdTimeschedule.Text = IIf(strScheduleName = "", itm1003, strScheduleName)

                    ' An empty Wiegand type is shown as "0: Auto"; any other stored text is shown
                    ' as is.
                    Me.cbeRdWiegandType.Text = IIf(rd.Item("ReaderWiegandType").ToString = "", "0: Auto", rd.Item("ReaderWiegandType").ToString)

                    ' Each enable checkbox is loaded first, then its value, then the value
                    ' editor's Enabled is copied from the checkbox, so a stored "0" leaves the
                    ' value visible but locked.
                    Me.ceRdAPBModeEnable.Checked = IIf(rd.Item("ReaderAntipassbackEnable") = "1", True, False)
                    Me.cbeRdAPBMode.SelectedIndex = rd.Item("ReaderAntipassbackType")
                    Me.cbeRdAPBMode.Enabled = Me.ceRdAPBModeEnable.Checked

                    Me.ceRdTimedAPBDelayTimeEnable.Checked = IIf(rd.Item("ReaderAntipassbackTimedDelayEnable") = "1", True, False)
                    Me.cbeRdTimedAPBDelayTime.SelectedIndex = rd.Item("ReaderAntipassbackTimedDelay")
                    Me.cbeRdTimedAPBDelayTime.Enabled = Me.ceRdTimedAPBDelayTimeEnable.Checked

                    Me.ceRdDuressModeEnable.Checked = IIf(rd.Item("ReaderDuressEnable") = "1", True, False)
                    Me.teRdDuressMode.Text = rd.Item("ReaderDuressCode")
                    Me.teRdDuressMode.Enabled = Me.ceRdDuressModeEnable.Checked

                    ' Unlike the other flags, this field is converted straight to Boolean instead
                    ' of being compared with "1", so its stored value must be convertible to
                    ' Boolean.
                    Me.ceRdSupervisorDataEnable.Checked = IIf(rd.Item("ReaderSupervisedEnable"), True, False)
                    Me.teRdSupervisorData.Text = rd.Item("ReaderSupervisedData")
                    Me.teRdSupervisorData.Enabled = Me.ceRdSupervisorDataEnable.Checked

                    Me.ceRdCreditEnable.Checked = IIf(rd.Item("ReaderCountEnable") = "1", True, False)
                    Me.teRdCredit.Text = rd.Item("ReaderCount")
                    Me.teRdCredit.Enabled = Me.ceRdCreditEnable.Checked

                    Me.ceRdTryoutCountEnable.Checked = IIf(rd.Item("ReaderTryOutAlarmEnable") = "1", True, False)
                    Me.teRdTryoutCount.Text = rd.Item("ReaderTryOutAlarmCount")
                    Me.teRdTryoutCount.Enabled = Me.ceRdTryoutCountEnable.Checked

                    ' The reset time has no checkbox of its own and is unlocked only when the
                    ' tryout count checkbox is checked.
                    Me.cbeRdTryoutResetTime.SelectedIndex = rd.Item("ReaderTryOutAlarmResetTime")
                    Me.cbeRdTryoutResetTime.Enabled = Me.ceRdTryoutCountEnable.Checked

                    Me.ceRdArmDelayTimeEnable.Checked = IIf(rd.Item("ReaderArmDisarmDelayTimeEnable") = "1", True, False)
                    Me.cbeRdArmDelayTime.SelectedIndex = rd.Item("ReaderArmDisarmDelayTime")
                    Me.cbeRdArmDelayTime.Enabled = Me.ceRdArmDelayTimeEnable.Checked
                End While

                rd.Close()
            End If

            ' The fingerprint row is matched on the same three keys as the function row; its
            ' enable flag is cleared only by a stored "0".
            strSQL = "SELECT * FROM System_Device_Reader_Fingerprint WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND ReaderID = N'" & Replace(Me.cbeReaderID.Text, "'", "''") & "'"
            rd = DatabaseHelper.cmdExcuteReader(strSQL)
            If Not rd Is Nothing Then
                While rd.Read
                    Me.ceRdFingerprintDeviceEnable.Checked = IIf(Trim(rd.Item("ReaderEnable").ToString) = "0", False, True)
                    Me.cbeRdFingerprintModel.Text = rd.Item("FingerprintModel").ToString
                    Me.teRdFingerprintDeviceID.Text = rd.Item("FingerprintDeviceID").ToString
                    Me.teRdFingerprintIPAddress.Text = rd.Item("FingerprintIP").ToString
                    Me.teRdFingerprintPort.Text = rd.Item("FingerprintPort").ToString
                End While

                rd.Close()
            End If

            ' Iris settings use the same key match and "0"-only disable rule as the fingerprint
            ' settings.
            strSQL = "SELECT * FROM System_Device_Reader_Iris WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND ReaderID = N'" & Replace(Me.cbeReaderID.Text, "'", "''") & "'"
            rd = DatabaseHelper.cmdExcuteReader(strSQL)
            If Not rd Is Nothing Then
                While rd.Read
                    Me.ceRdIrisDeviceEnable.Checked = IIf(Trim(rd.Item("ReaderEnable").ToString) = "0", False, True)
                    Me.cbeRdIrisModel.Text = rd.Item("IrisModel").ToString
                    Me.teRdIrisIPAddress.Text = rd.Item("IrisIP").ToString
                    Me.teRdIrisSecurityID.Text = rd.Item("IrisSecurityID").ToString
                    Me.teRdIrisUserID.Text = rd.Item("IrisUserID").ToString
                    Me.teRdIrisPassword.Text = rd.Item("IrisPassword").ToString
                End While

                rd.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows one input by name, first deciding whether it belongs to a controller or an expansion
    ''' board.
    ''' </summary>
    Private Sub DisplaySelectedInputData(ByVal paInputName As String)
        Dim strSQL As String = "SELECT * FROM System_Device_Input WHERE InputName = N'" & Replace(paInputName, "'", "''") & "'"
        Dim rd As OleDbDataReader
        rd = DatabaseHelper.cmdExcuteReader(strSQL)

        ' A controller table hit reruns the same query; otherwise the name is looked up in
        ' System_Device_Input_Exp. A Nothing reader exits with the form unchanged.
        If Not rd Is Nothing Then
            If rd.HasRows Then
                strSQL = "SELECT * FROM System_Device_Input WHERE InputName = N'" & Replace(paInputName, "'", "''") & "'"
                m_DeviceCtrlExpType = "Controller"
            Else
                strSQL = "SELECT * FROM System_Device_Input_Exp WHERE InputName = N'" & Replace(paInputName, "'", "''") & "'"
                m_DeviceCtrlExpType = "ExpBoard"
            End If
        Else
            Exit Sub
        End If

        ' The probe reader is closed before the chosen query runs, so only one reader from this
        ' method is open at a time.
        rd.Close()
        rd = DatabaseHelper.cmdExcuteReader(strSQL)

        If Not rd Is Nothing Then
            Dim strDeviceID As String
            While rd.Read
                strDeviceID = Trim(rd.Item("DeviceID").ToString)
                Me.cbeInputID.Text = Trim(rd.Item("InputID").ToString)
                Me.teInputName.Text = Trim(rd.Item("InputName").ToString)
                Me.ceInInputEnable.Checked = IIf(rd.Item("InputEnable").ToString = "0", False, True)
                ' Empty area or floor text is shown as itm1003 rather than as a blank.
                Me.cbeInArea.Text = IIf(Trim(rd.Item("InputLocationArea").ToString) = "", itm1003, Trim(rd.Item("InputLocationArea").ToString))
                Me.cbeInFloor.Text = IIf(Trim(rd.Item("InputLocationFloor").ToString) = "", itm1003, Trim(rd.Item("InputLocationFloor").ToString))
                Me.cbeInType.SelectedIndex = Trim(rd.Item("InputType").ToString)
                Me.cbeInPointType.SelectedIndex = Trim(rd.Item("InputNoNc").ToString)
                Me.ceInNotification.Checked = IIf(rd.Item("InputNotification").ToString = "1", True, False)

                Dim strScheduleName As String
                strScheduleName = CommonFunctions.getName("", rd.Item("InputTimeschedule"), "Timeschedule")
                Me.cbeInTimeschedule.Text = IIf(strScheduleName = "", itm1003, strScheduleName)

                ' Index 0 of the door contact alarm combo locks the door lock output, both delay
                ' combos and both alarm checkboxes; any other index unlocks them.
                Me.cbeInDoorContactAlarmEnable.SelectedIndex = rd.Item("InputDoorContactAlarmEnable")
                Me.cbeInDoorContactDoorLock.Enabled = Me.cbeInDoorContactAlarmEnable.SelectedIndex <> 0
                Me.cbeInDoorOpenAlarmDelayTime.Enabled = Me.cbeInDoorContactAlarmEnable.SelectedIndex <> 0
                Me.cbeInDoorForcedOpenAlarmDelayTime.Enabled = Me.cbeInDoorContactAlarmEnable.SelectedIndex <> 0
                Me.ceInDoorOpenAlarmEnable.Enabled = Me.cbeInDoorContactAlarmEnable.SelectedIndex <> 0
                Me.ceInDoorForcedOpenAlarmEnable.Enabled = Me.cbeInDoorContactAlarmEnable.SelectedIndex <> 0

                ' The string variable is reused here for an output name looked up with this row's
                ' device ID.
                strScheduleName = CommonFunctions.getName(strDeviceID, rd.Item("InputDoorContactOutput"), "Output")
                Me.cbeInDoorContactDoorLock.Text = IIf(strScheduleName = "", itm1003, strScheduleName)

                Me.ceInDoorOpenAlarmEnable.Checked = IIf(rd.Item("InputDoorOpenAlarmEnable") = "1", True, False)
                Me.cbeInDoorOpenAlarmDelayTime.SelectedIndex = rd.Item("InputDoorOpenAlarmDelayTime")
                ' Each delay combo's Enabled follows its alarm checkbox, which can re-enable a
                ' combo that was just locked.
                Me.cbeInDoorOpenAlarmDelayTime.Enabled = Me.ceInDoorOpenAlarmEnable.Checked

                Me.ceInDoorForcedOpenAlarmEnable.Checked = IIf(rd.Item("InputDoorForcedOpenAlarmEnable") = "1", True, False)
                Me.cbeInDoorForcedOpenAlarmDelayTime.SelectedIndex = rd.Item("InputDoorForcedOpenAlarmDelayTime")
                Me.cbeInDoorForcedOpenAlarmDelayTime.Enabled = Me.ceInDoorForcedOpenAlarmEnable.Checked

                ' With door contact alarm off, both alarm checkboxes are forced off and the delay
                ' combos locked again, overriding the stored flags. E.g. index 0 with
                ' InputDoorOpenAlarmEnable "1": the checkbox is checked and the combo enabled,
                ' then both are undone here.
                If Me.cbeInDoorContactAlarmEnable.SelectedIndex = 0 Then
                    Me.ceInDoorOpenAlarmEnable.Checked = False
                    Me.ceInDoorForcedOpenAlarmEnable.Checked = False
                    Me.cbeInDoorOpenAlarmDelayTime.Enabled = Me.cbeInDoorContactAlarmEnable.SelectedIndex <> 0
                    Me.cbeInDoorForcedOpenAlarmDelayTime.Enabled = Me.cbeInDoorContactAlarmEnable.SelectedIndex <> 0
                End If

                ' A stored "1" selects index 0 and any other value index 1, so the item order is
                ' the reverse of the stored codes.
                Me.cbeInputOPType.SelectedIndex = IIf(rd.Item("InputOPType") = "1", 0, 1)
                Me.teInMemo.Text = Trim(rd.Item("InputMemo").ToString)

                ' Only status types "0" and "10" leave the operation type editable; any other type
                ' forces index 0 and locks it, overriding the value set just above.
                If rd.Item("InputStatusType") = "0" Or rd.Item("InputStatusType") = "10" Then
                    Me.cbeInputOPType.Enabled = True
                Else
                    Me.cbeInputOPType.SelectedIndex = 0
                    Me.cbeInputOPType.Enabled = False
                End If

                ' The m_ fields describe only the input just shown: the controller branch blanks
                ' the expansion board fields, and both branches blank m_OutputID and
                ' m_ExpBoardAddress.
                If m_DeviceCtrlExpType = "Controller" Then
                    m_DeviceID = Trim(rd.Item("DeviceID").ToString)
                    m_ExpBoardType = ""
                    m_ExpBoardIndex = ""
                    m_ExpBoardAddress = ""
                    m_InputStatusType = Trim(rd.Item("InputStatusType").ToString)
                    m_InputID = Trim(rd.Item("InputID").ToString)
                    m_OutputID = ""
                    m_InputName = Trim(rd.Item("InputName").ToString)
                Else
                    m_DeviceID = Trim(rd.Item("DeviceID").ToString)
                    ' The expansion board type and index are read only in this branch, where the
                    ' row comes from System_Device_Input_Exp.
                    m_ExpBoardType = Trim(rd.Item("ExpBoardType").ToString)
                    m_ExpBoardIndex = Trim(rd.Item("ExpBoardIndex").ToString)
                    m_ExpBoardAddress = ""
                    m_InputStatusType = Trim(rd.Item("InputStatusType").ToString)
                    m_InputID = Trim(rd.Item("InputID").ToString)
                    m_OutputID = ""
                    m_InputName = Trim(rd.Item("InputName").ToString)
                End If
            End While

            rd.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows one output by name with the same controller probe and expansion board fallback as the
    ''' input method.
    ''' </summary>
    Private Sub DisplaySelectedOutputData(ByVal paOutputName As String)
        Dim strSQL As String = "SELECT * FROM System_Device_Output WHERE OutputName = N'" & Replace(paOutputName, "'", "''") & "'"
        Dim rd As OleDbDataReader
        rd = DatabaseHelper.cmdExcuteReader(strSQL)

        If Not rd Is Nothing Then
            If rd.HasRows Then
                strSQL = "SELECT * FROM System_Device_Output WHERE OutputName = N'" & Replace(paOutputName, "'", "''") & "'"
                m_DeviceCtrlExpType = "Controller"
            Else
                strSQL = "SELECT * FROM System_Device_Output_Exp WHERE OutputName = N'" & Replace(paOutputName, "'", "''") & "'"
                m_DeviceCtrlExpType = "ExpBoard"
            End If
        Else
            ' A Nothing probe reader leaves the form and the m_ fields unchanged.
            Exit Sub
        End If

        rd.Close()
        rd = DatabaseHelper.cmdExcuteReader(strSQL)

        If Not rd Is Nothing Then
            While rd.Read
                Me.cbeOuID.Text = Trim(rd.Item("OutputID").ToString)
                Me.teOutputName.Text = Trim(rd.Item("OutputName").ToString)
                Me.ceOuOutputEnable.Checked = IIf(rd.Item("OutputEnable").ToString = "0", False, True)
                ' Empty area or floor text is replaced by itm1003, as for inputs.
                Me.cbeOuArea.Text = IIf(Trim(rd.Item("OutputLocationArea").ToString) = "", itm1003, Trim(rd.Item("OutputLocationArea").ToString))
                Me.cbeOuFloor.Text = IIf(Trim(rd.Item("OutputLocationFloor").ToString) = "", itm1003, Trim(rd.Item("OutputLocationFloor").ToString))
                ' OutputType text is converted implicitly to an index, so it must be numeric and
                ' in range.
                Me.cbeOuType.SelectedIndex = Trim(rd.Item("OutputType").ToString)

                Dim strScheduleName As String
                strScheduleName = CommonFunctions.getName("", rd.Item("OutputTimeschedule"), "Timeschedule")
                Me.cbeOuTimeschedule.Text = IIf(strScheduleName = "", itm1003, strScheduleName)

                ' An empty schedule option selects index 0; otherwise the stored text is converted
                ' to the index.
                Me.cbeOuTimescheduleOption.SelectedIndex = IIf(Trim(rd.Item("OutputTimescheduleOption").ToString) = "", 0, rd.Item("OutputTimescheduleOption").ToString)
                Me.teOuMemo.Text = Trim(rd.Item("OutputMemo").ToString)


                ' Input fields are blanked so the m_ fields describe only this output, mirroring
                ' how the input method blanks m_OutputID.
                If m_DeviceCtrlExpType = "Controller" Then
                    m_DeviceID = Trim(rd.Item("DeviceID").ToString)
                    m_ExpBoardType = ""
                    m_ExpBoardIndex = ""
                    m_ExpBoardAddress = ""
                    m_InputStatusType = ""
                    m_InputID = ""
                    m_OutputID = Trim(rd.Item("OutputID").ToString)
                    m_OutputName = Trim(rd.Item("OutputName").ToString)
                Else
                    m_DeviceID = Trim(rd.Item("DeviceID").ToString)
                    m_ExpBoardType = Trim(rd.Item("ExpBoardType").ToString)
                    m_ExpBoardIndex = Trim(rd.Item("ExpBoardIndex").ToString)
                    m_ExpBoardAddress = ""
                    m_InputStatusType = ""
                    m_InputID = ""
                    m_OutputID = Trim(rd.Item("OutputID").ToString)
                    m_OutputName = Trim(rd.Item("OutputName").ToString)
                End If

            End While

            rd.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing the form writes a "Logout" connection log entry with the login ID and title text,
    ''' then disconnects, in that order.
    ''' </summary>
    Private Sub ZENMELINInfoSetup_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call LogManagement.SaveConnectionLog(Common.gLoginID, Me.lbSetupTitle.Text, "Logout", "")
        Call DatabaseHelper.DisconnectDatabase()
    End Sub

End Class
