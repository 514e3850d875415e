Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports CyteTecon

Partial Public Class FingerprintManagementBioStation2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The holder's BioStation 2 data: the enroll number of its user, its fingers (used, the byte sum of the first
    ''' template as checksum, the template as three decimal digits a byte) and the card and PIN of its first card in
    ''' use. The mEmp fields take the same values, as the BioStation form's load sets them.
    ''' </summary>
    Public Function LoadFingerprintData(ByVal paPersonID As String) As UserFingerprintInfo
        Dim info As UserFingerprintInfo
        ' Only the text fields are cleared; the finger flags and checksums are left at their
        ' defaults, so a holder without a BioStation 2 user returns empty strings.
        info.sPersonID = "" : info.sPersonName = "" : info.sIDRF = "" : info.sEnrollNo = "" : info.sPassword = ""
        info.sFingerprintTemplate1 = "" : info.sFingerprintTemplate2 = ""

        Dim cmd As New OleDbCommand("SELECT userID FROM Data_Person_Fingerprint_BS2UserView WHERE PersonID = ?", DatabaseHelper.gDatabaseConnection)
        cmd.Parameters.AddWithValue("@PersonID", paPersonID)
        ' Nothing from ExecuteScalar means the view has no row for this person: every lookup below
        ' is skipped and the mEmp fields are set to the empty values.
        Dim enrollNo As Object = cmd.ExecuteScalar()
        If enrollNo IsNot Nothing Then
            info.sPersonID = paPersonID
            info.sPersonName = CommonFunctions.getFieldValue("PersonLastName", "Data_Person", "PersonID", paPersonID)
            info.sEnrollNo = enrollNo.ToString

            ' The command is reused, so its single parameter still carries paPersonID for this ?.
            ' Only the first row is read, which is the card in use with the lowest IDIndex.
            cmd.CommandText = "SELECT IDRF, IDPassword FROM Data_Person_Cardholder WHERE PersonID = ? AND IDRFUSE = N'1' ORDER BY IDIndex"
            Using card As OleDbDataReader = cmd.ExecuteReader()
                If card.Read() Then
                    info.sIDRF = card("IDRF").ToString
                    info.sPassword = card("IDPassword").ToString
                End If
            End Using

            ' Fingers are read in ascending fingerIndex order, which decides which finger ends up
            ' in the second slot.
            cmd.CommandText = "SELECT f.fingerIndex, f.data FROM Data_Person_Fingerprint_BS2Fingerprint f INNER JOIN Data_Person_Fingerprint_BS2User u ON f.userID = u.Id WHERE u.PersonID = ? ORDER BY f.fingerIndex"
            Using finger As OleDbDataReader = cmd.ExecuteReader()
                Do While finger.Read()
                    Dim data As Byte() = CType(finger("data"), Byte())
                    Dim checksum As Integer = 0
                    ' The checksum adds at most TEMPLATE_SIZE bytes, but the template text below
                    ' covers the whole array. Example: bytes 1, 2, 255 give checksum 258 and
                    ' template "001002255".
                    For i As Integer = 0 To Math.Min(TEMPLATE_SIZE, data.Length) - 1
                        checksum += data(i)
                    Next
                    Dim template As String = String.Concat(data.Select(Function(b) b.ToString("000")))
                    ' Index 0 fills slot 1 and any other index fills slot 2. With several non-zero
                    ' indexes, the highest one is read last and wins slot 2.
                    If CInt(finger("fingerIndex")) = 0 Then
                        info.sFingerprintUse1 = True : info.sFingerprintTemplateChecksum1 = checksum : info.sFingerprintTemplate1 = template
                    Else
                        info.sFingerprintUse2 = True : info.sFingerprintTemplateChecksum2 = checksum : info.sFingerprintTemplate2 = template
                    End If
                Loop
            End Using
        End If

        ' These run whether or not a user was found, so a missing user clears the form's current
        ' holder fields.
        mEmpID = info.sPersonID
        mEmpName = info.sPersonName
        mEmpIDRF = info.sIDRF
        mEmpEnrNumber = info.sEnrollNo
        mEmpPassword = info.sPassword
        Return info
    End Function

    ''' <summary>
    ''' A holder without a BioStation 2 user gets one, numbered one above the highest enroll number: its name, the
    ''' PIN's hash and the card (a CSN card, the number in its last four bytes), with no fingers yet. A holder that
    ''' has one keeps it.
    ''' </summary>
    Public Sub SaveDefaultCardHolderFingerData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paPassword As String, ByVal paPersonName As String)
        Dim cmd As New OleDbCommand("SELECT userID FROM Data_Person_Fingerprint_BS2UserView WHERE PersonID = ?", DatabaseHelper.gDatabaseConnection)
        cmd.Parameters.AddWithValue("@PersonID", paPersonID)
        ' A holder who already has a BioStation 2 user is left unchanged.
        If cmd.ExecuteScalar() IsNot Nothing Then Exit Sub
        cmd = New OleDbCommand("SELECT userID FROM Data_Person_Fingerprint_BS2UserView", DatabaseHelper.gDatabaseConnection)
        Dim maxEnrollNo As Integer = 0
        Using users As OleDbDataReader = cmd.ExecuteReader()
            Do While users.Read()
                Dim n As Integer
                ' Non-numeric IDs are skipped. Example: IDs "7", "12" and "x" leave 12, so the new
                ' user gets "13". With no users at all, the new user gets "1".
                If Integer.TryParse(users("userID").ToString, n) Then maxEnrollNo = Math.Max(maxEnrollNo, n)
            Loop
        End Using

        Dim sUser As BS2UserBlob = BioStation2SDK_Util.AllocateStructure(Of BS2UserBlob)()
        ' The enroll number is stored as the UTF-8 bytes of its decimal digits.
        Dim userID As Byte() = System.Text.Encoding.UTF8.GetBytes(CStr(maxEnrollNo + 1))
        Array.Copy(userID, sUser.user.userID, userID.Length)
        BioStation2SDK_Util.GetTimestamp("yyyy-MM-dd HH:mm:ss", 0, sUser.setting.startTime, "2000-01-01 00:00:00")
        BioStation2SDK_Util.GetTimestamp("yyyy-MM-dd HH:mm:ss", 0, sUser.setting.endTime, "2030-12-31 23:59:59")
        sUser.setting.cardAuthMode = 255
        sUser.setting.fingerAuthMode = 255
        sUser.setting.idAuthMode = 255
        sUser.setting.securityLevel = 3
        Dim name As Byte() = System.Text.Encoding.UTF8.GetBytes(If(paPersonName, ""))
        ' A name longer than the buffer is cut at the buffer length.
        Array.Copy(name, sUser.name, Math.Min(name.Length, sUser.name.Length))
        ' The SDK writes the PIN hash into a 32-byte unmanaged buffer, which is copied into
        ' sUser.pin and then freed. An empty password makes no PIN.
        If paPassword <> "" Then
            Dim pin As IntPtr = Marshal.AllocHGlobal(32)
            BioStation2SDK.BS2_MakePinCode(sdkContext, paPassword, pin)
            Marshal.Copy(pin, sUser.pin, 0, 32)
            Marshal.FreeHGlobal(pin)
        End If

        Dim card As BS2CSNCard = BioStation2SDK_Util.AllocateStructure(Of BS2CSNCard)()
        ' Hex reads the card number as a decimal value; the result is zero-padded and trimmed to
        ' its last 8 hex digits. Example: "305419896" gives "12345678", stored as bytes 0x12,
        ' 0x34, 0x56, 0x78 in data(28) to data(31).
        Dim cardNo8 As String = Strings.Right("00000000" & Hex(paIDRF), 8)
        card.type = 1
        card.size = 32
        For i As Integer = 0 To 3
            card.data(28 + i) = Convert.ToByte(cardNo8.Substring(i * 2, 2), 16)
        Next
        ' numCards is 1, matching the single CSN card that is copied into unmanaged memory at
        ' cardObjs.
        sUser.user.numCards = 1
        sUser.cardObjs = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BS2CSNCard)))
        Marshal.StructureToPtr(card, sUser.cardObjs, False)

        Dim rNetDBHandler As New BioStation2SDK_DBHandler
        rNetDBHandler.AddUserBlob(paPersonID, sUser, BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum.FORMAT_SUPREMA)
        ' The card memory is freed right after AddUserBlob, so the handler has to finish using
        ' cardObjs within that call.
        Marshal.FreeHGlobal(sUser.cardObjs)
    End Sub

    ''' <summary>
    ''' Copies a loaded record into the form's controls; the two checksums are shown as the text of
    ''' their numbers.
    ''' </summary>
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
