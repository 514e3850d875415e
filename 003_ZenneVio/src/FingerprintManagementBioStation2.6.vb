Partial Public Class FingerprintManagementBioStation2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The holder's BioStation 2 fingerprint data; nothing is read yet, so it is empty.
    ''' </summary>
    Public Function LoadFingerprintData(ByVal paPersonID As String) As UserFingerprintInfo
        Return New UserFingerprintInfo
    End Function

    ''' <summary>
    ''' Writes the holder's default BioStation 2 rows; none are written yet.
    ''' </summary>
    Public Sub SaveDefaultCardHolderFingerData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paPassword As String, ByVal paPersonName As String)
    End Sub

    Public Sub ShowFingerprintData(ByVal sUserFingerprintInfo As UserFingerprintInfo)
        tbEmployeeID.Text = sUserFingerprintInfo.sPersonID
        tbName.Text = sUserFingerprintInfo.sPersonName
        tbCardNo.Text = sUserFingerprintInfo.sIDRF
        tbEnrollNumber.Text = sUserFingerprintInfo.sEnrollNo
        tbEnrollPassword.Text = sUserFingerprintInfo.sPassword
        ceEnrFingerprint1.Checked = sUserFingerprintInfo.sFingerprintUse1
        ceEnrFingerprint2.Checked = sUserFingerprintInfo.sFingerprintUse2
        teFingerprint1.Text = sUserFingerprintInfo.sFingerprintTemplateChecksum1
        teFingerprint2.Text = sUserFingerprintInfo.sFingerprintTemplateChecksum2
    End Sub
End Class
