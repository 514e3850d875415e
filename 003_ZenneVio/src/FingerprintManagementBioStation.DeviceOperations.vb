' Talks to fingerprint readers through the BioStationSDK calls on behalf of the form: it looks up
' a reader's address in the database, opens and closes a socket to it, sets its clock, and reads,
' enrolls, registers and deletes users on it. ConnectDevice must run first, because every later
' call uses the m_Handle, m_DeviceID and m_DeviceType it stores. Templates pass between methods
' through the shared m_TemplateData buffer and the m_TemplateCheckSum1/2 fields. ReadUserInfo and
' EnrollFingerprintData fill them from the device and then save, reload and display the record.
' RegisterFingerprintData goes the other way, rebuilding the buffer from the stored record and
' sending it to the device.
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Timers
Imports System.Windows.Forms
Imports CyteTecon
Partial Public Class FingerprintManagementBioStation
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Language"

#End Region
#Region "Device Manipulation"
    ''' <summary>
    ''' Returns the address, port, device ID and type of the enabled reader with the given name
    ''' whose model is itm2011 or itm2012. If no row matches, the result keeps its defaults: an
    ''' empty address and zeros. If several rows match, the last row read overwrites the earlier
    ''' ones.
    ''' </summary>
    Private Function LoadDeviceConnectionInfo(ByVal paDeviceName As String) As DeviceConnectionInfo
        Dim mySelect As String = ""
        Dim myReader As System.Data.OleDb.OleDbDataReader
        Dim result As DeviceConnectionInfo

        Cursor.Current = Cursors.WaitCursor
        result.sIPAddress = ""
        result.sPort = 0
        result.sDeviceID = 0
        result.sDeviceType = 0
        mySelect = "SELECT * FROM System_Device_Reader_Fingerprint"
        ' Each single quote in a value is doubled so it stays inside its N'...' literal; for
        ' example, a reader named O'Hara is sent as O''Hara.
        mySelect &= " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2011.Replace("'", "''") & "' OR FingerprintModel = N'" & itm2012.Replace("'", "''") & "') AND ReaderName = N'" & paDeviceName.Replace("'", "''") & "'"
        myReader = DatabaseHelper.cmdExcuteReader(mySelect)
        Do While myReader.Read = True
            result.sIPAddress = myReader.Item("FingerprintIP").ToString
            result.sPort = myReader.Item("FingerprintPort").ToString
            result.sDeviceID = myReader.Item("FingerprintDeviceID").ToString
            ' Maps the model to the device type code that the rest of this class branches on:
            ' itm2011 gives 0 and itm2012 gives 6. Any other model also falls back to 0.
            Select Case myReader.Item("FingerprintModel").ToString
                Case itm2011
                    result.sDeviceType = 0
                Case itm2012
                    result.sDeviceType = 6
                Case Else
                    result.sDeviceType = 0
            End Select
        Loop
        myReader.Close()

        Return result
    End Function

    ''' <summary>
    ''' Opens a socket to the reader and, on success, stores the returned handle plus the device ID,
    ''' address and type for later calls. The result is True only when BS_OpenSocket returns 0. An
    ''' address with fewer than four dot-separated parts makes the indexing below throw.
    ''' </summary>
    Public Function ConnectDevice(ByVal paIPAddress As String, ByVal paPort As String, ByVal paDeviceID As String, ByVal paDeviceType As String) As Boolean
        Dim myIPAddress() As String
        Dim myBinaryString As String
        Dim myDecimalString As String
        Dim deviceIPAddress As IPAddress
        Dim result As Boolean
        Dim nValue As Integer
        Dim nRet As Integer
        Dim sDeviceType As String

        myIPAddress = paIPAddress.Split(".")
        ' Each octet becomes an 8-character, zero-padded piece. Later octets are put in front, so
        ' the fourth octet ends up leftmost and the first octet rightmost. This matches
        ' IPAddress(Long), which reads the lowest-order byte as the first octet, so the address is
        ' rebuilt in its usual dotted order.
        myBinaryString = Strings.Right("00000000" & Dec2Bin(myIPAddress(0)), 8)
        myBinaryString = Strings.Right("00000000" & Dec2Bin(myIPAddress(1)), 8) & myBinaryString
        myBinaryString = Strings.Right("00000000" & Dec2Bin(myIPAddress(2)), 8) & myBinaryString
        myBinaryString = Strings.Right("00000000" & Dec2Bin(myIPAddress(3)), 8) & myBinaryString
        myDecimalString = Bin2Dec(myBinaryString)

        ' When the caller gives no type, it is looked up from the address and port instead.
        If paDeviceType = "" Then
            sDeviceType = SearchFingerPrintDeviceTypeByInfo(paIPAddress, paPort)
        Else
            sDeviceType = paDeviceType
        End If

        ' The handle is cleared before the open attempt, so a failed connection leaves 0 rather
        ' than a stale handle from an earlier device.
        m_Handle = 0
        m_DeviceID = paDeviceID
        m_DeviceAddr = myDecimalString
        m_DeviceType = sDeviceType

        deviceIPAddress = New IPAddress(CLng(m_DeviceAddr))

        nValue = 0

        Cursor.Current = Cursors.WaitCursor
        ' BS_OpenSocket writes the new handle into nValue, which is kept only when the return code
        ' is 0. Int32.Parse throws if the port text is not numeric.
        nRet = BioStationSDK.BS_OpenSocket(deviceIPAddress.ToString(), Int32.Parse(paPort), nValue)
        Cursor.Current = Cursors.Default
        If nRet <> 0 Then
            result = False
        Else
            result = True
            m_Handle = nValue
        End If

        Return result
    End Function

    ''' <summary>
    ''' Closes the socket held in m_Handle and reports whether BS_CloseSocket returned 0. m_Handle
    ''' itself is left unchanged.
    ''' </summary>
    Public Function DisconnectDevice() As Boolean
        Dim nRet As Integer
        Dim result As Boolean

        Cursor.Current = Cursors.WaitCursor
        nRet = BioStationSDK.BS_CloseSocket(m_Handle)
        Cursor.Current = Cursors.Default
        If nRet <> 0 Then
            result = False
        Else
            result = True
        End If

        Return result
    End Function

    ''' <summary>
    ''' Sends the PC's local clock to the device as whole seconds since the Unix epoch.
    ''' BS_SetDeviceID is called first so the handle is tagged with the stored ID and type before
    ''' the time is set.
    ''' </summary>
    Public Function SetDeviceTime() As Boolean
        BioStationSDK.BS_SetDeviceID(m_Handle, m_DeviceID, m_DeviceType)

        Dim deviceTime As Integer
        Dim returnValue As Integer
        Dim result As Boolean

        ' Ticks count 100-nanosecond units, so dividing by 10,000,000 gives seconds; for example,
        ' one day after the epoch is 864,000,000,000 ticks, which becomes 86,400. Now is local
        ' time, so the device receives local wall-clock time.
        deviceTime = CInt((Now.Ticks - New Date(1970, 1, 1).Ticks) \ 10000000)

        Cursor.Current = Cursors.WaitCursor
        ' The device is disabled (timeout 2) around BS_SetTime and enabled again afterwards. The
        ' result of this helper is ignored; only BS_SetTime's code decides the return value.
        EnableControl(m_DeviceType, m_Handle, False, 2)
        returnValue = BioStationSDK.BS_SetTime(m_Handle, deviceTime)
        EnableControl(m_DeviceType, m_Handle, True, 2)
        Cursor.Current = Cursors.Default
        If returnValue <> 0 Then
            result = False
        Else
            result = True
        End If

        Return result
    End Function

    ''' <summary>
    ''' For device types 0, 2, 4, 5 and 6, calls BS_Enable or BS_Disable up to twice and stops at
    ''' the first call that returns 0. It returns the last code received. For any other type it
    ''' calls nothing and returns 0.
    ''' </summary>
    Private Function EnableControl(ByVal nDeviceType As Integer, ByVal nChannel As Integer, ByVal bEnable As Boolean, ByVal nTimeout As Integer) As Integer
        Dim nRet As Integer = 0
        Dim i As Integer

        Select Case nDeviceType
            Case 0, 2, 4, 5, 6
                For i = 0 To 1
                    nRet = If(bEnable, BioStationSDK.BS_Enable(nChannel), BioStationSDK.BS_Disable(nChannel, nTimeout))
                    If nRet = 0 Then Exit For
                Next
        End Select

        Return nRet
    End Function

    ''' <summary>
    ''' Fetches one user's header and templates from the device into m_TemplateData, takes the
    ''' finger checksums from the header, then saves the record to the database, reloads it and
    ''' shows it. Only types 0 and 6 do any work; every other type returns False without contacting
    ''' the device. A failed device read shows msg9102 and returns False.
    ''' </summary>
    Private Function ReadUserInfo(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As UInt32, ByVal paPassword As String) As Boolean
        Dim nRet As Integer
        Dim result As Boolean
        Dim myUser1 As BioStationSDK.BSUserHdrEx
        Dim myUser2 As BioStationSDK.BS2UserHdr

        Cursor.Current = Cursors.WaitCursor

        result = False
        ' Both checksums are reset first, so a user with one finger, or none, does not keep values
        ' left over from the previous read.
        m_TemplateCheckSum1 = 0
        m_TemplateCheckSum2 = 0

        Select Case m_DeviceType
            Case 1, 2
            Case 0
                Dim pUser As IntPtr
                Dim myFPInfo As UserFingerprintInfo

                ' The unmanaged buffer is sized to the header structure and is freed on both the
                ' failure path and the success path.
                pUser = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BSUserHdrEx)))
                nRet = BioStationSDK.BS_GetUserEx(m_Handle, paEnrollNumber, pUser, m_TemplateData)
                If nRet <> 0 Then
                    Cursor.Current = Cursors.Default
                    Marshal.FreeHGlobal(pUser)
                    MsgBox(msg9102, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                myUser1 = CType(Marshal.PtrToStructure(pUser, GetType(BioStationSDK.BSUserHdrEx)), BioStationSDK.BSUserHdrEx)
                Marshal.FreeHGlobal(pUser)
                ' The first checksum is taken only when the header reports at least one finger,
                ' and the second only when it reports at least two.
                If myUser1.numOfFinger > 0 Then
                    m_TemplateCheckSum1 = myUser1.checksum(0).ToString
                End If
                If myUser1.numOfFinger > 1 Then
                    m_TemplateCheckSum2 = myUser1.checksum(1).ToString
                End If
                ' Saving happens only after the device read has succeeded and the checksum fields
                ' have been set. The reloaded record, not the raw header, is what gets displayed.
                SaveFingerprintData(paPersonID, paIDRF, paEnrollNumber, paPassword)
                myFPInfo = LoadFingerprintData(paPersonID)
                ShowFingerprintData(myFPInfo)
                result = True
            Case 4
            Case 5
            Case 6
                ' Follows the same steps as type 0, but uses the BS2UserHdr layout,
                ' BS_GetUserBioStation2 and its fingerChecksum array.
                Dim pUser As IntPtr
                Dim myFPInfo As UserFingerprintInfo
                pUser = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BS2UserHdr)))
                nRet = BioStationSDK.BS_GetUserBioStation2(m_Handle, paEnrollNumber, pUser, m_TemplateData)
                If nRet <> 0 Then
                    Cursor.Current = Cursors.Default
                    Marshal.FreeHGlobal(pUser)
                    MsgBox(msg9102, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If

                myUser2 = CType(Marshal.PtrToStructure(pUser, GetType(BioStationSDK.BS2UserHdr)), BioStationSDK.BS2UserHdr)
                Marshal.FreeHGlobal(pUser)
                If myUser2.numOfFinger > 0 Then
                    m_TemplateCheckSum1 = myUser2.fingerChecksum(0).ToString
                End If
                If myUser2.numOfFinger > 1 Then
                    m_TemplateCheckSum2 = myUser2.fingerChecksum(1).ToString
                End If
                SaveFingerprintData(paPersonID, paIDRF, paEnrollNumber, paPassword)
                myFPInfo = LoadFingerprintData(paPersonID)
                ShowFingerprintData(myFPInfo)

                result = True
            Case 7
            Case 8
            Case 9
            Case 10
        End Select

        Cursor.Current = Cursors.Default
        Return result
    End Function
    ''' <summary>
    ''' Prompts for four scans, two of each of two fingers, and stores them in m_TemplateData. It
    ''' sets the checksum fields and check boxes, then saves, reloads and shows the record. An empty
    ''' or non-numeric enroll number shows msg9111 and returns False. Types 5 and above, and 3, do
    ''' nothing and return False.
    ''' </summary>
    Private Function EnrollFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As String, ByVal paPassword As String) As Boolean
        Dim myCheckSum1 As UInt16
        Dim myCheckSum2 As UInt16
        Dim myEnrollNumber As UInt32
        Dim nRet As Integer
        Dim result As Boolean

        myEnrollNumber = 0

        result = False

        Try
            If paEnrollNumber.Length > 0 Then
                myEnrollNumber = UInt32.Parse(paEnrollNumber)
            Else
                MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        End Try

        nRet = 0
        myCheckSum1 = 0
        myCheckSum2 = 0

        Select Case m_DeviceType
            Case 0, 1, 2, 4, 6
                Dim i As Integer
                ' One 3840-byte buffer (indexes 0 to 3839) is reused for every scan. Only its
                ' first TEMPLATE_SIZE bytes are copied out each time.
                Dim myTemplateBuffer(3839) As Byte
                Dim myFPInfo As UserFingerprintInfo
                Dim nCount As Integer

                nCount = 0
                ' Touch your 1st finger on Biometric sensor
                nCount = nCount + 1
                MsgBox(msg9601, MsgBoxStyle.Information, "VantagePoint")
                Cursor.Current = Cursors.WaitCursor
                nRet = BioStationSDK.BS_ScanTemplate(m_Handle, myTemplateBuffer)
                Cursor.Current = Cursors.Default
                ' Any failed scan shows msg9600 and returns False at once. Slots copied before the
                ' failure stay overwritten in m_TemplateData.
                If nRet <> 0 Then
                    MsgBox(msg9600, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                ' Scans land in consecutive slots: slot k starts at k × TEMPLATE_SIZE, so finger 1
                ' uses slots 0 and 1 and finger 2 uses slots 2 and 3.
                Buffer.BlockCopy(myTemplateBuffer, 0, m_TemplateData, 0, TEMPLATE_SIZE)

                ' Touch your 1st finger again on Biometric sensor
                MsgBox(msg9602, MsgBoxStyle.Information, "VantagePoint")
                Cursor.Current = Cursors.WaitCursor
                nRet = BioStationSDK.BS_ScanTemplate(m_Handle, myTemplateBuffer)
                Cursor.Current = Cursors.Default
                If nRet <> 0 Then
                    MsgBox(msg9600, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                Buffer.BlockCopy(myTemplateBuffer, 0, m_TemplateData, TEMPLATE_SIZE, TEMPLATE_SIZE)

                ' Checksum 1 is the plain byte sum of slot 0, the first scan of finger 1. For
                ' example, a template whose bytes are 1, 2, 3 followed by zeros gives 6.
                For i = 0 To TEMPLATE_SIZE - 1
                    myCheckSum1 = myCheckSum1 + m_TemplateData(i)
                Next
                m_TemplateCheckSum1 = myCheckSum1.ToString

                ' Touch your 2nd finger on Biometric sensor
                nCount = nCount + 1
                MsgBox(msg9603, MsgBoxStyle.Information, "VantagePoint")
                Cursor.Current = Cursors.WaitCursor
                nRet = BioStationSDK.BS_ScanTemplate(m_Handle, myTemplateBuffer)
                Cursor.Current = Cursors.Default
                If nRet <> 0 Then
                    MsgBox(msg9600, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                Buffer.BlockCopy(myTemplateBuffer, 0, m_TemplateData, TEMPLATE_SIZE * 2, TEMPLATE_SIZE)

                ' Touch your 2nd finger again on Biometric sensor
                MsgBox(msg9604, MsgBoxStyle.Information, "VantagePoint")
                Cursor.Current = Cursors.WaitCursor
                nRet = BioStationSDK.BS_ScanTemplate(m_Handle, myTemplateBuffer)
                Cursor.Current = Cursors.Default
                If nRet <> 0 Then
                    MsgBox(msg9600, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                Buffer.BlockCopy(myTemplateBuffer, 0, m_TemplateData, TEMPLATE_SIZE * 3, TEMPLATE_SIZE)

                ' Checksum 2 sums slot 2, the first scan of finger 2. The repeat scans in slots 1
                ' and 3 do not enter either checksum.
                For i = 0 To TEMPLATE_SIZE - 1
                    myCheckSum2 = myCheckSum2 + m_TemplateData(TEMPLATE_SIZE * 2 + i)
                Next

                m_TemplateCheckSum2 = myCheckSum2

                Try
                    ' A check box is ticked only when its checksum is non-zero. Errors from the
                    ' controls are swallowed so the save below still runs.
                    If myCheckSum1 <> 0 Then ceEnrFingerprint1.Checked = True Else ceEnrFingerprint1.Checked = False
                Catch ex As Exception

                End Try
                Try
                    If myCheckSum2 <> 0 Then ceEnrFingerprint2.Checked = True Else ceEnrFingerprint2.Checked = False
                Catch ex As Exception

                End Try

                SaveFingerprintData(paPersonID, paIDRF, paEnrollNumber, paPassword)
                myFPInfo = LoadFingerprintData(paPersonID)
                ShowFingerprintData(myFPInfo)

                result = True
        End Select

        Return result
    End Function
    ''' <summary>
    ''' Builds a device user header from the stored database record and sends it with the record's
    ''' templates through BS_EnrollUserEx (type 0) or BS_EnrollUserBioStation2 (type 6). It returns
    ''' True only when that call returns 0. When paFingerReg is False, the finger count is forced to
    ''' 0 and bypassCard is set to 1.
    ''' </summary>
    Private Function RegisterFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As String, ByVal paPassword As String, ByVal paPersonName As String, ByVal paFingerReg As Boolean) As Boolean
        Dim myCheckSum1 As UInt16
        Dim myCheckSum2 As UInt16
        Dim myEnrollNumber As UInt32
        Dim myFPCount As Integer
        Dim result As Boolean
        Dim nRet As Integer
        Dim myCardID As String
        Dim myCustomID As String
        Dim myFPInfo As UserFingerprintInfo
        Dim myTemplateData() As Byte
        myEnrollNumber = 0

        result = False

        Try
            If paEnrollNumber.Length > 0 Then
                myEnrollNumber = UInt32.Parse(paEnrollNumber)
            Else
                MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        End Try

        myFPInfo = LoadFingerprintData(paPersonID)
        ' An 8-character sIDRF is split into a custom ID and a card ID. Characters 1 to 3 give the
        ' custom ID, and characters 4 to 8 are read as decimal, written as hex, and parsed back
        ' from hex later. For example, 12345678 gives custom ID 123 and card ID Hex(45678) = B26E,
        ' which parses back to 45678.
        If myFPInfo.sIDRF.Length = 8 Then
            myCustomID = Mid(myFPInfo.sIDRF, 1, 3)
            myCardID = Hex(CInt(Mid(myFPInfo.sIDRF, 4, 5)))
        ElseIf myFPInfo.sIDRF.Length = BS_MAX_TEMPLATE_PER_USER Then
            ''BioStation 2
            myCustomID = "0"
            ' For an sIDRF whose length equals BS_MAX_TEMPLATE_PER_USER, the whole value is
            ' converted to a number for the card ID and the custom ID is 0. Any other length shows
            ' msg9112 and returns False.
            myCardID = Hex(myFPInfo.sIDRF)
        Else
            MsgBox(msg9112, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        End If

        nRet = 0
        myCheckSum1 = myFPInfo.sFingerprintTemplateChecksum1
        myCheckSum2 = myFPInfo.sFingerprintTemplateChecksum2
        myFPCount = 0
        ReDim myTemplateData(3839)

        Try
            Dim kk As Integer
            ' Restores m_TemplateData from the stored text, where every 3 characters hold one
            ' decimal byte; for example, 001255016 gives 1, 255 and 16. A bad group stops decoding
            ' silently, and the bytes after it keep whatever the buffer held before.
            For kk = 0 To (myFPInfo.sFingerprintTemplate.Length / 3) - 1
                m_TemplateData(kk) = CInt(Mid(myFPInfo.sFingerprintTemplate, kk * 3 + 1, 3))
            Next
        Catch ex As Exception
        End Try

        Select Case m_DeviceType
            Case 1, 2, 3, 7
            Case 0
                Dim myUser As BioStationSDK.BSUserHdrEx
                Dim myName() As Byte
                Dim myNamePass() As Byte
                Dim pUser As IntPtr

                myUser = New BioStationSDK.BSUserHdrEx
                ' ReDim n allocates n + 1 elements, so these arrays have 5, 33, 33 and 17 entries.
                ReDim myUser.checksum(4)
                ReDim myUser.name(32)
                ReDim myUser.department(32)
                ReDim myUser.password(16)
                myUser.authLimitCount = 0
                myUser.timedAntiPassback = 0
                myUser.disabled = 0
                ' The finger count is the number of non-zero stored checksums: 0, 1 or 2.
                If myCheckSum1 <> 0 Then myFPCount = myFPCount + 1
                If myCheckSum2 <> 0 Then myFPCount = myFPCount + 1
                myUser.numOfFinger = CUShort(myFPCount)
                If paFingerReg = False Then myUser.numOfFinger = 0
                myUser.checksum(0) = myCheckSum1
                myUser.checksum(1) = myCheckSum2
                myUser.ID = myFPInfo.sEnrollNo
                ' Type 0 takes names and passwords as UTF-8, type 6 as UTF-16. A name longer than
                ' its array (33 bytes) is cut to fit; a password longer than 17 bytes makes BlockCopy
                ' throw, and that exception is not caught.
                myNamePass = System.Text.Encoding.UTF8.GetBytes(paPassword)
                Buffer.BlockCopy(myNamePass, 0, myUser.password, 0, myNamePass.Length)
                myName = System.Text.Encoding.UTF8.GetBytes(paPersonName)
                Buffer.BlockCopy(myName, 0, myUser.name, 0, Math.Min(myName.Length, myUser.name.Length))

                myUser.adminLevel = 241
                myUser.securityLevel = 260
                If paFingerReg = False Then
                    myUser.bypassCard = 1
                Else
                    myUser.bypassCard = 0
                End If
                myUser.startDateTime = 978367245UI
                myUser.expireDateTime = 2556117645UI
                myUser.duressMask = 0
                myUser.authMode = 0

                ' A card ID that fails to parse becomes Nothing, which is 0 for UInt32.
                Try
                    myUser.cardID = UInt32.Parse(myCardID, Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    myUser.cardID = Nothing
                End Try

                ' A custom ID outside 0 to 255 makes CByte throw, so it falls back to 0. For
                ' example, 300 gives 0.
                Try
                    myUser.customID = CByte(Integer.Parse(myCustomID))
                Catch ex As Exception
                    myUser.customID = Nothing
                End Try
                myUser.version = 19
                ' Either branch yields 4294967295, so every bit of the access group mask is set.
                Try
                    myUser.accessGroupMask = UInt32.Parse("FFFFFFFF", Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    myUser.accessGroupMask = &HFFFFFFFFUI
                End Try

                ' The header is copied into unmanaged memory for the call and freed right after
                ' it, whatever the result.
                pUser = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BSUserHdrEx)))
                Marshal.StructureToPtr(myUser, pUser, True)

                Cursor.Current = Cursors.WaitCursor
                nRet = BioStationSDK.BS_EnrollUserEx(m_Handle, pUser, m_TemplateData)
                Cursor.Current = Cursors.Default
                Marshal.FreeHGlobal(pUser)

                If nRet = 0 Then
                    result = True
                End If
            Case 4
            Case 5
            ' Follows the same steps as type 0, but uses the BS2UserHdr layout. The name and
            ' department arrays hold 49 bytes each, and text is encoded as UTF-16.
            Case 6
                Dim myUser As BioStationSDK.BS2UserHdr
                Dim myNamePass() As Byte
                Dim myName() As Byte
                Dim pUser As IntPtr

                myUser = New BioStationSDK.BS2UserHdr
                ReDim myUser.name(48)
                ReDim myUser.department(48)
                ReDim myUser.password(16)
                ReDim myUser.duress(10)
                ReDim myUser.reserved(2)
                ReDim myUser.fingerType(10)
                ReDim myUser.reserved1(2)
                ReDim myUser.fingerChecksum(10)
                ReDim myUser.faceChecksum(5)
                ReDim myUser.reserved2(10)
                myUser.disabled = 0
                If myCheckSum1 <> 0 Then myFPCount = myFPCount + 1
                If myCheckSum2 <> 0 Then myFPCount = myFPCount + 1
                myUser.numOfFinger = CUShort(myFPCount)

                If paFingerReg = False Then myUser.numOfFinger = 0
                myUser.fingerChecksum(0) = myCheckSum1
                myUser.fingerChecksum(1) = myCheckSum2

                myUser.ID = myFPInfo.sEnrollNo
                myNamePass = System.Text.Encoding.Unicode.GetBytes(paPassword)
                Buffer.BlockCopy(myNamePass, 0, myUser.password, 0, myNamePass.Length)

                myName = System.Text.Encoding.Unicode.GetBytes(paPersonName)
                Buffer.BlockCopy(myName, 0, myUser.name, 0, Math.Min(myName.Length, myUser.name.Length))

                myUser.adminLevel = 241
                myUser.securityLevel = 260
                If paFingerReg = False Then
                    myUser.bypassCard = 1
                Else
                    myUser.bypassCard = 0
                End If
                myUser.startDateTime = 978367245UI
                myUser.expireDateTime = 2556117645UI
                myUser.duress(0) = 0
                myUser.duress(1) = 0
                myUser.authMode = 0

                Try
                    myUser.cardID = UInt32.Parse(myCardID, Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    myUser.cardID = Nothing
                End Try

                Try
                    myUser.customID = CByte(Integer.Parse(myCustomID))
                Catch ex As Exception
                    myUser.customID = Nothing
                End Try

                Try
                    myUser.accessGroupMask = UInt32.Parse("FFFFFFFF", Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    myUser.accessGroupMask = &HFFFFFFFFUI
                End Try

                pUser = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BS2UserHdr)))
                Marshal.StructureToPtr(myUser, pUser, True)

                Cursor.Current = Cursors.WaitCursor
                nRet = BioStationSDK.BS_EnrollUserBioStation2(m_Handle, pUser, m_TemplateData)
                Cursor.Current = Cursors.Default
                Marshal.FreeHGlobal(pUser)

                ' After the user is enrolled, the form's person photo is also sent. Failures here
                ' never change the True result: exceptions are swallowed, and a non-zero code from
                ' BS_SetUserImage only shows a message.
                If nRet = 0 Then
                    result = True
                    Try
                        ' A leftover temporary file from an earlier run is removed first; a
                        ' missing file or a locked file is ignored.
                        System.IO.File.Delete(Application.StartupPath & "\FgrUsrImgTmp.jpg")
                    Catch ex As Exception

                    End Try
                    Try
                        Dim img As Image = My.Forms.ZenneVio.pbPersonPhoto.Image
                        ' The photo is scaled to 200 × 300 and saved as JPEG. It is then reloaded
                        ' from the file so that ImageConverter turns a JPEG-format Bitmap into the
                        ' byte array that is sent.
                        Dim newSize As New Size(200, 300)
                        Dim objNewImage As New Bitmap(img, newSize)
                        objNewImage.Save(Application.StartupPath & "\FgrUsrImgTmp.jpg", Imaging.ImageFormat.Jpeg)
                        objNewImage.Dispose()
                        objNewImage = New Bitmap(Application.StartupPath & "\FgrUsrImgTmp.jpg")

                        Dim converter As New ImageConverter()
                        Dim data() As Byte = CType(converter.ConvertTo(objNewImage, GetType(Byte())), Byte())
                        objNewImage.Dispose()

                        Dim result2 As Integer = BioStationSDK.BS_SetUserImage(m_Handle, paEnrollNumber, data.Length, data)
                        If result2 <> 0 Then
                            MsgBox("User photo registration is failed.", MsgBoxStyle.Exclamation, "VantagePoint")
                        End If
                    Catch ex As Exception

                    End Try

                End If
            Case 8
            Case 9
            Case 10
        End Select

        Return result
    End Function
    ''' <summary>
    ''' Deletes one user from the device by enroll number. A non-numeric number shows msg9111 and
    ''' returns False. A return code of -306 is counted as success, just as 0 is.
    ''' </summary>
    Private Function UnregisterFingerprintData(ByVal paEnrollNumber As String) As Boolean
        Dim myEnrollNumber As UInt32
        Dim nRet As Integer
        Dim result As Boolean

        myEnrollNumber = 0
        result = False

        Try
            myEnrollNumber = UInt32.Parse(paEnrollNumber)
        Catch ex As Exception
            MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        End Try

        Cursor.Current = Cursors.WaitCursor
        nRet = BioStationSDK.BS_DeleteUser(m_Handle, myEnrollNumber)
        Cursor.Current = Cursors.Default
        If (nRet = 0 Or nRet = -306) Then
            result = True
        End If

        Return result
    End Function
#End Region

    ''' <summary>
    ''' An event handler that deletes every user on the connected device. It shows an error only
    ''' when BS_DeleteAllUser returns non-zero and shows nothing on success.
    ''' </summary>
    Private Sub UnregisterEnrollDataAll(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim nRet As Integer

        Cursor.Current = Cursors.WaitCursor
        nRet = BioStationSDK.BS_DeleteAllUser(m_Handle)
        Cursor.Current = Cursors.Default
        If nRet <> 0 Then
            MessageBox.Show("Cannot delete all users", "Error")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' An event handler that asks the device to read a card into local variables. Only a non-zero
    ''' return code is reported to the user.
    ''' </summary>
    Private Sub ReadCardID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim nRet As Integer
        Dim pCardID As UInt32 = Nothing
        Dim pPosition As Integer = Nothing

        Cursor.Current = Cursors.WaitCursor
        nRet = BioStationSDK.BS_ReadCardIDEx(m_Handle, pCardID, pPosition)
        Cursor.Current = Cursors.Default
        If nRet <> 0 Then
            MessageBox.Show("Cannot read the card", "Error")
            Exit Sub
        End If
    End Sub

End Class
