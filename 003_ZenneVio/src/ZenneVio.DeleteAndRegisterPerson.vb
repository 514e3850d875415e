' Registers one person's data on the attached devices and deletes a person from the devices and
' the database. RegisterPersonData reads the last name from Data_Person and the first card number
' and password from Data_Person_Cardholder. If any of these is empty it stops with a message;
' otherwise, behind a wait dialog, it sends them to each fingerprint device type found, then to
' the system device, then to the iris device. DeletePersonData works from the form controls and
' strGlobalPersonID: it confirms twice, unregisters the person from the devices, and may remove
' the person's rows. It then logs the action and opens a communication status window.
Imports CyteTecon.LogManagement
Imports CyteTecon.CommonFunctions
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.OleDb
Imports CyteTecon.Common
Imports CyteTecon.xCardHolder
Imports CyteTecon.DatabaseHelper

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Common Variables "

#End Region

#Region " Controls "
#End Region

#Region " External Function "
    ''' <summary>
    ''' Each failed check shows msg0122, with the relevant field labels in front of it, and returns
    ''' before any device is contacted.
    ''' </summary>
    Private Sub RegisterPersonData(ByVal paPersonID As String)
        Dim boUC As Boolean
        Dim boIris As Boolean = False

        ' An empty ID only shows the message and never reaches the database.
        If paPersonID = "" Then
            MsgBox(msg0122, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
        Else
            Dim OleDbReader As OleDbDataReader
            Dim strSQL As String

            Dim m_lastName As String = ""
            Dim m_CardHolderCard1 As String = ""
            Dim m_CardHolderPassword1 As String = ""
            ' Get data from database
            strSQL = "" : strSQL = "SELECT * FROM Data_Person"
            ' Single quotes in the ID are doubled so the value stays inside the N'...' literal,
            ' e.g. O'Neil becomes O''Neil.
            strSQL = strSQL & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
            OleDbReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
            Try
                ' If several rows match, the last one read wins. A read error is swallowed and
                ' leaves the name empty, so the check below ends the method.
                While OleDbReader.Read()
                    m_lastName = OleDbReader.Item("PersonLastName").ToString
                End While
            Catch
            End Try
            ' The reader is closed before the variable is reused for the next query.
            OleDbReader.Close()
            ' Check Name
            If m_lastName = "" Then
                MsgBox(Me.lbPersonName.Text & ": " & msg0122, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                Exit Sub
            End If
            ' Get IDRF Data
            strSQL = "" : strSQL = "SELECT * FROM Data_Person_Cardholder"
            ' Only the first card slot (IDIndex 1) is used for device registration.
            strSQL = strSQL & " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "' AND IDIndex = N'1'"
            OleDbReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
            Try
                While OleDbReader.Read()
                    m_CardHolderCard1 = OleDbReader.Item("IDRF").ToString
                    m_CardHolderPassword1 = OleDbReader.Item("IDPassword").ToString
                End While
            Catch
            End Try
            OleDbReader.Close()

            ' then Get/Check CardID and Password
            If m_CardHolderCard1 = "" Or m_CardHolderPassword1 = "" Then
                ' Both the card and the password must be present; if either is empty, registration
                ' stops.
                MsgBox(Me.lbPersonCardID1.Text & ", " & Me.lbPersonPassword1.Text & ": " & msg0122, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                Exit Sub
            End If

            ' Devices are contacted in a fixed order: TSG, BS and UC fingerprint, then the system
            ' device, then iris. The dialog closes only after the last call returns.
            Using m_frmWaitingProcess As New DevExpress.Utils.WaitDialogForm(msg0906, msg0901, New Size(1200, 80))
                ' Save Cardholder's Data to Fingerprint Device
                If CheckFingerprintTSGExist() Then RegisterCardHolderDataToFingerprintTSG(paPersonID, m_CardHolderCard1, m_lastName, m_CardHolderPassword1, "Reg")
                If CheckFingerprintBSExist() Then RegisterCardHolderDataToFingerprintBS(paPersonID, m_CardHolderCard1, m_lastName, m_CardHolderPassword1, "Reg")
                ' UC registration takes only the ID, unlike the TSG and BS calls, which also take
                ' the card, name and password.
                If CheckFingerprintUCExist() Then boUC = RegisterFingerprintUC(paPersonID)
                ' Save Cardholder's Data to System Device
                RegisterCardHolderDataToDevice(paPersonID)
                ' Save Data to Iris Device
                If CheckIrisDeviceExist() Then boIris = RegUnregisterUserToIris(paPersonID, m_CardHolderCard1, m_lastName, "Reg")
            End Using
        End If
    End Sub

    ' Delete PersonData
    Private Sub DeletePersonData()
        ' Any answer of No to the first prompt ends the method with no change and no log entry.
        Dim s As String = ""
        If ValidCheckPerson() = False Then Exit Sub

        ' The first prompt confirms the deletion itself; the second prompt then decides only
        ' whether the database rows are removed.
        Dim iMsg As MsgBoxResult = MsgBox(msg0102, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If iMsg = MsgBoxResult.No Then Exit Sub

        ' DefaultButton2 preselects No, so pressing Enter keeps the database rows while the
        ' devices are still unregistered.
        Dim iMsg2 As MsgBoxResult = MsgBox(msg0031, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "VantagePoint")
        If iMsg = MsgBoxResult.Yes Then
            ' The log text and ID are read from the form here, before NewPersonData clears the
            ' controls.
            Dim dbLogString As String = Me.tbPersonID.Text & " - " & Me.tbPersonName.Text & " - " & Me.cbPersonCompany.Text & " - " & Me.cbPersonDepartment.Text & " - " & Me.cbPersonTitle.Text
            Dim m_LogPersonID As String = Me.tbPersonID.Text
            Using m_frmWaitingProcess As New DevExpress.Utils.WaitDialogForm(msg0907, msg0901, New Size(1200, 80))
                Dim m_LastName As String = Me.tbPersonName.Text
                ' Remove Cardholder's Data from Fingerprint Device
                If CheckFingerprintTSGExist() Then RegisterCardHolderDataToFingerprintTSG(strGlobalPersonID, "", "", "", "Unreg")
                If CheckFingerprintBSExist() Then RegisterCardHolderDataToFingerprintBS(strGlobalPersonID, "", "", "", "Unreg")
                If CheckFingerprintUCExist() Then UnregisterUserFromFingerprintUC(strGlobalPersonID, m_LastName)
                ' Remove Cardholder's Data from System Device
                UnregisterCardHolderDataFromDevice(strGlobalPersonID)
                ' Update Iris Device if possible
                If CheckIrisDeviceExist() Then RegUnregisterUserToIris(strGlobalPersonID, m_CardHolderCard1, m_LastName, "Unreg")
                If iMsg2 = MsgBoxResult.Yes Then
                    ' Rows keyed by the person ID are removed from each person table, one
                    ' statement after another in this order.
                    s = "DELETE FROM Data_Person" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    s = "DELETE FROM Data_Person_CardHolder" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    s = "DELETE FROM Data_Person_Fingerprint_TSG" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    s = "DELETE FROM Data_Person_Fingerprint_BS" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    s = "DELETE FROM Data_Person_Fingerprint_UC" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    s = "DELETE FROM Data_Person_Iris" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    s = "DELETE FROM Data_Person_Cardholder_Attendance" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    s = "DELETE FROM Data_Person_Cardholder_Indi_AccessRight" : s = s & " WHERE PersonID = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    ' Pending outgoing cardholder packets hold the person ID in PacketData1, so
                    ' they are removed as well.
                    s = "" : s = s & " DELETE FROM Comm_Send_Packet_Cardholder"
                    s = s & " WHERE PacketData1 = N'" & Replace(strGlobalPersonID, "'", "''") & "'"
                    CyteTecon.DatabaseHelper.cmdExcuteNonQuery(s)
                    ' Clear Form Controls
                    NewPersonData()
                    CardHolderInputEnableDisable("Disable")
                End If
            End Using

            'Save Mgmt Log
            CyteTecon.LogManagement.SaveUserManagementLog(CyteTecon.Common.gLoginID, m_LogPersonID, "Delete", Me.btPersonDelete.Text, dbLogString, "")
        End If

        ' Check Waiting Loop
        Using m_frmWaitingProcess As New DevExpress.Utils.WaitDialogForm(msg0906, msg0901, New Size(1200, 80))
            ' After every confirmed deletion, the status window is shown for CARDHOLDER
            ' communication from this machine's IP address.
            Dim m_CheckWaiting As New CyteTecon.CommunicationStatus
            m_CheckWaiting.gSenderIPAddress = CyteTecon.CommonFunctions.getLocalIPAddress
            m_CheckWaiting.gCommunicationType = "CARDHOLDER"
            m_CheckWaiting.gCommunicationTypeName = Me.lbCardholderTitle.Text
            m_CheckWaiting.Show()
        End Using
    End Sub
#End Region

End Class
