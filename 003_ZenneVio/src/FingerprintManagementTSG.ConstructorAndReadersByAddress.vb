Partial Public Class FingerprintManagementTSG
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ' The texts LoadLanguageXml fills that no other piece declares.
    Dim msg0902, msg0903, msg0905, msg0907, msg1611, msg1623, msg9204, msg9205, msg9206 As String
    Dim itm2011, itm2012, itm9202 As String

#Region "By reader address (the biometric comm module, 005)"

    ''' <summary>
    ''' Deletes the enroll number from every enabled reader of the three models at this address, as the comm module of
    ''' that address does it (no form shown, no message box): "OK0000", or the message of the last reader that failed.
    ''' </summary>
    Public Function DeleteEnrollData(ByVal paDeviceIP As String, ByVal paEnrollNumber As String, ByVal paEmpId As String, ByVal paEmpName As String, ByVal paCardIdx As String, ByVal paCardNumber As String) As String
        Dim strResult As String = "OK0000"
        LoadLanguageXml(CyteTecon.Common.gLanguage)
        For Each drReader As DataRow In ReadersAt(paDeviceIP, Nothing, Nothing).Rows
            Dim strDeviceID As String = drReader("FingerprintDeviceID").ToString
            If Not ConnectReader(drReader, strResult) Then Continue For
            ' As in DeleteEnrollData by the form: codes 0 and 501 (no such user) are no failure.
            If Not AxSFC3KPC1.DeleteEnrollData(strDeviceID, Val(paEnrollNumber)) AndAlso pubGetErrorCode() <> "0" AndAlso pubGetErrorCode() <> "501" Then
                strResult = ReaderError(drReader, paEmpName)
            End If
            pubEnabeDevice(strDeviceID, True)
            AxSFC3KPC1.Disconnect(strDeviceID)
        Next
        Return strResult
    End Function

    ''' <summary>
    ''' Writes the holder's stored record (its enroll number, card, name, and its fingers when paFingerUse) to every
    ''' enabled reader of the three models at this address that the holder's access rights cover, as SetEnrollData by
    ''' the form does for one reader: "OK0000", or the message of the last reader that failed.
    ''' </summary>
    Public Function SetEnrollData(ByVal paDeviceIP As String, ByVal paEmpID As String, ByVal paEmpName As String, ByVal paIDIndex As String, ByVal paCardNo As String, ByVal paEnrollNumber As String, ByVal paPassword As String, ByVal paFingerUse As Boolean) As String
        Dim strResult As String = "OK0000"
        LoadLanguageXml(CyteTecon.Common.gLanguage)
        LoadFingerprintData(paEmpID, paIDIndex, paCardNo)
        If Not paFingerUse Then
            ceEnrFingerprint1.Checked = False
            ceEnrFingerprint2.Checked = False
        End If
        GetEnrollDataFromControls()
        EnrollDataArray(0) = EnrollData.dwValidTempId
        EnrollDataArray(1) = EnrollData.dwValidCard
        EnrollDataArray(2) = EnrollData.dwValidFp1
        EnrollDataArray(3) = EnrollData.dwValidFp2
        EnrollDataArray(4) = EnrollData.dwTempIdNumber
        EnrollDataArray(5) = EnrollData.dwManager
        Buffer.BlockCopy(EnrollData.dwCardData, 0, EnrollDataArray, 6 * 4, 2 * 4)
        Buffer.BlockCopy(EnrollData.byFpData1, 0, EnrollDataArray, 8 * 4, FP_SIZE_COM)
        Buffer.BlockCopy(EnrollData.byFpData2, 0, EnrollDataArray, 8 * 4 + FP_SIZE_COM, FP_SIZE_COM)
        Dim hEnrollDataArray As Runtime.InteropServices.GCHandle = Runtime.InteropServices.GCHandle.Alloc(EnrollDataArray, Runtime.InteropServices.GCHandleType.Pinned)

        For Each drReader As DataRow In ReadersAt(paDeviceIP, paEmpID, paCardNo).Rows
            Dim strDeviceID As String = drReader("FingerprintDeviceID").ToString
            If Not ConnectReader(drReader, strResult) Then Continue For
            AxSFC3KPC1.DeleteEnrollData(strDeviceID, Val(tbEnrollNumber.Text))
            ' Only model itm2001 also receives the employee ID.
            If Not (AxSFC3KPC1.SetEnrollData(strDeviceID, Val(tbEnrollNumber.Text), hEnrollDataArray.AddrOfPinnedObject().ToInt32) AndAlso
                    AxSFC3KPC1.SetUserName(strDeviceID, Val(tbEnrollNumber.Text), tbName.Text) AndAlso
                    (drReader("FingerprintModel").ToString <> itm2001 OrElse AxSFC3KPC1.SetUserEID(strDeviceID, Val(tbEnrollNumber.Text), tbEmployeeID.Text))) Then
                strResult = ReaderError(drReader, paEmpName)
            End If
            pubEnabeDevice(strDeviceID, True)
            AxSFC3KPC1.Disconnect(strDeviceID)
        Next
        hEnrollDataArray.Free()
        Return strResult
    End Function

    ''' <summary>
    ''' The enabled readers of the three models at this address; with a holder, those its access rights cover.
    ''' </summary>
    Private Function ReadersAt(ByVal paDeviceIP As String, ByVal paEmpID As String, ByVal paCardNo As String) As DataTable
        Dim strSql As String = "SELECT DISTINCT f.ReaderName, f.FingerprintModel, f.FingerprintDeviceID, f.FingerprintIP, f.FingerprintPort FROM System_Device_Reader_Fingerprint f"
        Dim values As New List(Of String) From {itm2001, itm2002, itm2003, paDeviceIP}
        If paEmpID IsNot Nothing Then
            strSql &= " INNER JOIN Data_AccessRight_Detail d ON f.SystemWorkID = d.SystemWorkID AND f.DeviceID = d.DeviceID AND f.ReaderID = d.ReaderID" &
                " INNER JOIN Data_Person_Cardholder c ON d.AccessRightID IN (c.IDAccessRightID1, c.IDAccessRightID2, c.IDAccessRightID3, c.IDAccessRightID4, c.IDAccessRightID5," &
                " c.IDAccessRightID6, c.IDAccessRightID7, c.IDAccessRightID8, c.IDAccessRightID9, c.IDAccessRightID10)"
        End If
        strSql &= " WHERE f.ReaderEnable = N'1' AND f.FingerprintModel IN (?, ?, ?) AND f.FingerprintIP = ?"
        If paEmpID IsNot Nothing Then
            strSql &= " AND c.PersonID = ? AND c.IDRF = ? AND d.AccessRightID <> N''"
            values.AddRange({paEmpID, paCardNo})
        End If
        Dim cmd As New OleDb.OleDbCommand(strSql & " ORDER BY f.FingerprintDeviceID", CyteTecon.DatabaseHelper.gDatabaseConnection)
        For Each value As String In values
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, value)
        Next
        Dim dtReaders As New DataTable
        Call New OleDb.OleDbDataAdapter(cmd).Fill(dtReaders)
        Return dtReaders
    End Function

    ''' <summary>Connects the reader and disables it for the work; when it doesn't answer, the reader's message.</summary>
    Private Function ConnectReader(ByVal drReader As DataRow, ByRef strResult As String) As Boolean
        Dim strDeviceID As String = drReader("FingerprintDeviceID").ToString
        AxSFC3KPC1.Disconnect(strDeviceID)
        If Not AxSFC3KPC1.ConnectTcpip(strDeviceID, drReader("FingerprintIP").ToString, drReader("FingerprintPort").ToString, 0) Then
            AxSFC3KPC1.Disconnect(strDeviceID)
            strResult = drReader("ReaderName").ToString & " - " & msg1612
            Return False
        End If
        AxSFC3KPC1.DotNET()
        pubEnabeDevice(strDeviceID, False)
        Return True
    End Function

    Private Function ReaderError(ByVal drReader As DataRow, ByVal paEmpName As String) As String
        Return drReader("ReaderName").ToString & ": " & paEmpName & ": " & pubGetErrorString(pubGetErrorCode())
    End Function

#End Region

End Class
