' Registers a person with, and removes a person from, the fingerprint, iris and door-device back
' ends behind this form, and can also delete that person's database rows. RegisterPersonDataNew
' reads the last name and the card and password from slot 1 in the database. It stops with a
' message if any of them is empty; otherwise it pushes the data to each back end that is present.
' DeletePersonDataNew asks two questions, unregisters the selected person everywhere, optionally
' deletes their rows and resets the form, logs the action, and opens the communication status
' window. Person IDs are embedded in SQL text with single quotes doubled.
Imports DevExpress.Utils
Imports CyteTecon
Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Needs a non-empty person ID; with an empty ID it shows the message and returns before any
    ''' database or device work.
    ''' </summary>
    Private Sub RegisterPersonDataNew(ByVal paPersonID As String)

        Dim iResult As Boolean
        Dim bResult As Boolean = False

        If paPersonID = "" Then
            MsgBox(Me.msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        Dim rsData As OleDb.OleDbDataReader
        Dim strIDRF As String
        Dim strIDPassword As String
        Dim strPersonName As String = ""

        strIDRF = ""
        strIDPassword = ""
        Dim strSQL As String = "SELECT * FROM Data_Person"
        ' Doubling quotes keeps an ID such as O'Neil a single literal (N'O''Neil'); the N prefix
        ' makes it a Unicode string.
        strSQL = strSQL & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
        rsData = DatabaseHelper.cmdExcuteReader(strSQL)
        ' The empty Catch swallows read errors, so a failed read leaves strPersonName empty and
        ' the check below reports it. If several rows matched, the last row's value is kept.
        Try
            ' 1. Name, ID
            Do While rsData.Read()
                strPersonName = rsData("PersonLastName").ToString()
            Loop
        Catch
        End Try
        ' Close sits outside the Try, so it runs even after a read error was swallowed.
        rsData.Close()

        If strPersonName = "" Then
            MsgBox(Me.lbPersonNameNew.Text & ": " & Me.msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        strSQL = "SELECT * FROM Data_Person_Cardholder"
        ' IDIndex 1 limits the lookup to the first card slot; other slots are ignored here.
        strSQL = strSQL & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "' AND IDIndex = N'1'"
        rsData = DatabaseHelper.cmdExcuteReader(strSQL)
        Try
            ' 2. Card, Password
            Do While rsData.Read()
                strIDRF = rsData("IDRF").ToString()
                strIDPassword = rsData("IDPassword").ToString()
            Loop
        Catch
        End Try
        rsData.Close()


        ' Or evaluates both sides; if either value is missing, the method stops before any back
        ' end is contacted.
        If strIDRF = "" Or strIDPassword = "" Then
            MsgBox(Me.lbPersonCardID1New.Text & ", " & Me.lbPersonPassword1New.Text & ": " & Me.msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If


        ' Each back end is checked and called on its own, and the device step runs with no
        ' existence check. The wait dialog stays up until End Using disposes it.
        Using CustomForm As New WaitDialogForm(Me.msg0906, Me.msg0901, New System.Drawing.Size(1200, 80))
            ' 1. FingerprintTSG
            If CheckFingerprintTSGExist() Then
                RegisterCardHolderDataToFingerprintTSG(paPersonID, strIDRF, strPersonName, strIDPassword, "Reg")
            End If

            ' 2. FingerprintBS
            If CheckFingerprintBSExist() Then
                RegisterCardHolderDataToFingerprintBS(paPersonID, strIDRF, strPersonName, strIDPassword, "Reg")
            End If

            ' 3. FingerprintUC
            If CheckFingerprintUCExist() Then
                iResult = RegisterFingerprintUC(paPersonID)
            End If

            ' 4. Device
            RegisterCardHolderDataToDeviceNew(paPersonID)

            ' 5. Iris
            If CheckIrisDeviceExist() Then
                bResult = RegUnregisterUserToIris(paPersonID, strIDRF, strPersonName, "Reg")
            End If

        End Using

    End Sub
    ''' <summary>
    ''' Works on strGlobalPersonID, the selected person, rather than on the ID text box. The text
    ''' box is read only for the log.
    ''' </summary>
    Private Sub DeletePersonDataNew()
        Dim strSQL As String = ""
        Dim strPersonName As String
        Dim strContents1 As String
        Dim strContents2 As String
        Dim response As MsgBoxResult
        Dim iResult2 As MsgBoxResult

        If Not ValidCheckPersonNew() Then Exit Sub

        ' First confirmation; answering No leaves without unregistering, logging or opening the
        ' status window.
        response = MsgBox(Me.msg0102, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If response = MsgBoxResult.No Then
            Exit Sub
        End If

        ' DefaultButton2 makes No the default. This answer only decides whether database rows are
        ' deleted; device unregistration happens either way.
        iResult2 = MsgBox(Me.msg0031, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "VantagePoint")

        If response = MsgBoxResult.Yes Then
            ' The log reads the form fields here, before NewPersonDataNew can clear them.
            Dim strLogPersonID As String = tbPersonIDNew.Text
            ' Log text joins ID, name, company, department and title with " - ".
            strContents1 = tbPersonIDNew.Text & " - " & tbPersonNameNew.Text & " - " & cbPersonCompanyNew.Text & " - " & cbPersonDepartmentNew.Text & " - " & cbPersonTitleNew.Text
            Using CustomForm As New WaitDialogForm(Me.msg0907, Me.msg0901, New System.Drawing.Size(1200, 80))
                strPersonName = tbPersonNameNew.Text

                ' 1. FingerprintTSG
                If CheckFingerprintTSGExist() Then
                    ' For unregistering, only the ID and "Unreg" are meaningful; card, name and
                    ' password are passed empty.
                    RegisterCardHolderDataToFingerprintTSG(strGlobalPersonID, "", "", "", "Unreg")
                End If

                ' 2. FingerprintBS
                If CheckFingerprintBSExist() Then
                    RegisterCardHolderDataToFingerprintBS(strGlobalPersonID, "", "", "", "Unreg")
                End If

                ' 3. FingerprintUC
                If CheckFingerprintUCExist() Then
                    UnregisterUserFromFingerprintUC(strGlobalPersonID, strPersonName)
                End If

                ' 4. Device
                UnregisterCardHolderDataFromDevice(strGlobalPersonID)

                '5. Iris
                If CheckIrisDeviceExist() Then
                    ' Card and name come from m_CardHolderCard1 and teBatchCHRName rather than
                    ' from values read in this method.
                    RegUnregisterUserToIris(strGlobalPersonID, m_CardHolderCard1, teBatchCHRName.Text, "Unreg")
                End If

                ' Rows go from every person table only when the second question was answered Yes.
                If iResult2 = MsgBoxResult.Yes Then
                    ' 6. DataBase
                    ' Person Data
                    strSQL = "DELETE FROM Data_Person"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' CardHolder
                    strSQL = "DELETE FROM Data_Person_CardHolder"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' Fingerprint_TSG
                    strSQL = "DELETE FROM Data_Person_Fingerprint_TSG"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' Fingerprint_BS
                    strSQL = "DELETE FROM Data_Person_Fingerprint_BS"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' Fingerprint_UC
                    strSQL = "DELETE FROM Data_Person_Fingerprint_UC"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' Iris
                    strSQL = "DELETE FROM Data_Person_Iris"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' CardHolder Attendance
                    strSQL = "DELETE FROM Data_Person_Cardholder_Attendance"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' Delete Cardholder_Indi_AccessRight
                    strSQL = "DELETE FROM Data_Person_Cardholder_Indi_AccessRight"
                    strSQL = strSQL & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' Delete Packet
                    strSQL = ""
                    ' Queued cardholder packets are matched on PacketData1, which holds the person
                    ' ID, not on a PersonID column.
                    strSQL = strSQL & " DELETE FROM Comm_Send_Packet_Cardholder"
                    strSQL = strSQL & " WHERE PacketData1 = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    DatabaseHelper.cmdExcuteNonQuery(strSQL)

                    ' Clearing and disabling the form happens only after the deletes.
                    NewPersonDataNew()
                    CardHolderInputEnableDisableNew("Disable")

                End If
            End Using

            ' Every mode
            ' Update Log
            ' The log uses the form fields read before the wait dialog opened.
            strContents2 = ""
            ' The log entry is written whether or not database rows were deleted; strContents2
            ' stays empty.
            LogManagement.SaveUserManagementLog(Common.gLoginID, strLogPersonID, "Delete", Me.btPersonDeleteNew.Text, strContents1, strContents2)

        End If

        ' Show is non-modal, so this wait dialog closes as soon as the status window opens.
        Using CustomForm2 As New WaitDialogForm(Me.msg0906, Me.msg0901, New System.Drawing.Size(1200, 80))
            Dim frmMDIDialog As New CommunicationStatus
            frmMDIDialog.gSenderIPAddress = CommonFunctions.getLocalIPAddress()
            frmMDIDialog.gCommunicationType = "CARDHOLDER"
            frmMDIDialog.gCommunicationTypeName = Me.lbCardholderTitle.Text
            frmMDIDialog.Show()

        End Using
    End Sub

End Class
