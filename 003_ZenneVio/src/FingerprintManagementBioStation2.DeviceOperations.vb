' Connects to a fingerprint terminal through BioStation2SDK and manages its users: it connects and
' disconnects, sets the clock, enrolls a person with PIN, card and fingerprints, re-sends a stored
' user, and removes one or all users. ConnectDevice must run first, because it sets m_DeviceID and
' fills the shared deviceInfo that the other methods read through the shared sdkContext.
' Enrollment builds one BS2UserBlob whose card and fingerprint lists live in unmanaged memory, and
' every exit path frees them. The accept callback hands a device ID to a waiting thread through
' eventWaitHandle.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ZenneVio.BioStation2SDK
Imports System.Threading

Partial Public Class FingerprintManagementBioStation2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the connected device ID, or 0 when the SDK cannot initialise or the connection
    ''' fails, so callers treat 0 as failure. Only a successful connection updates m_DeviceID; a
    ''' failed call leaves the previous value in place.
    ''' </summary>
    Function ConnectDevice(ByVal paIPAddress As String, ByVal paPort As String, ByVal paDeviceType As String) As UInt32

        Dim resultCode As UInt32 = 0
        Dim errorCode As BioStation2SDK_Enum.BS2ErrorCode

        'Initialize SDK with default setting
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The SDK is initialised again on every call, using the form-level sdkContext that all the
        ' other methods share.
        errorCode = BioStation2SDK.BS2_Initialize(sdkContext)
        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            MsgBox("SDK initialization failed with : " & errorCode, MsgBoxStyle.Critical, "VantagePoint")
            ' On an initialisation failure the context is released before returning 0, so nothing
            ' connects with a half-initialised context.
            BioStation2SDK.BS2_ReleaseContext(sdkContext)
            Return resultCode
        End If

        Dim deviceID As UInt32 = 0
        errorCode = BioStation2SDK.BS2_ConnectDeviceViaIP(sdkContext, paIPAddress, paPort, deviceID)
        ' The wait cursor covers both initialisation and the connect call, so it stays up for as
        ' long as the network attempt blocks.
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            resultCode = 0
        Else
            resultCode = deviceID
            m_DeviceID = deviceID
        End If

        ' This fills the shared deviceInfo that EnrollFingerprintData and RegisterFingerprintData
        ' later read for the card, finger, PIN and face flags. A failure here is only logged and
        ' does not change the returned ID.
        errorCode = BioStation2SDK.BS2_GetDeviceInfo(sdkContext, m_DeviceID, deviceInfo)
        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            Console.WriteLine("Can't get device information(errorCode : {0}).", errorCode)
        End If

        Return resultCode

    End Function

    ''' <summary>
    ''' Only a zero result from the SDK counts as success; any other code returns False.
    ''' </summary>
    Function DisconnectDevice() As Boolean
        Cursor.Current = Cursors.WaitCursor
        Dim nRes As Integer = BioStation2SDK.BS2_DisconnectDevice(sdkContext, m_DeviceID)
        Cursor.Current = Cursors.Default
        If nRes <> 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' These connection-event handlers only write to the console and change no state.
    ''' </summary>
    Private Sub DeviceFound(ByVal deviceID As UInteger)
        Console.WriteLine("[CB] Device[{0, 10}] has been found.", deviceID)
    End Sub

    ''' <summary>
    ''' Stores the accepted ID in deviceIDForServerMode and then signals eventWaitHandle, so a
    ''' thread blocked on that handle wakes only after the ID is in place.
    ''' </summary>
    Private Sub DeviceAccepted(ByVal deviceID As UInteger)
        Console.WriteLine("[CB] Device[{0, 10}] has been accepted.", deviceID)
        ' for ZENMELINDeviceEnroll
        deviceIDForServerMode = deviceID
        Me.eventWaitHandle.Set()
    End Sub

    Private Sub DeviceConnected(ByVal deviceID As UInteger)
        Console.WriteLine("[CB] Device[{0, 10}] has been connected.", deviceID)
    End Sub

    Private Sub DeviceDisconnected(ByVal deviceID As UInteger)
        Console.WriteLine("[CB] Device[{0, 10}] has been disconnected.", deviceID)
    End Sub

    ''' <summary>
    ''' Sends the current clock to the connected device as whole seconds since 1970-01-01, and
    ''' returns False with the SDK error logged when the device rejects it. The cursor is reset to
    ''' the default on both paths, so callers that set a wait cursor get it cleared here.
    ''' </summary>
    Function SetDeviceTime() As Boolean
        Cursor.Current = Cursors.WaitCursor

        ' Ticks are 100-nanosecond units, so dividing the tick difference by 10,000,000 gives
        ' seconds. For example, one day after the epoch is 864,000,000,000 ticks, which gives
        ' 86,400. DateAndTime.Now is local time, so the device receives local wall-clock seconds
        ' rather than UTC.
        Dim nNowTime As Int32 = CType((DateAndTime.Now.Ticks - New DateTime(1970, 1, 1).Ticks) \ 10000000, Integer)
        Dim nRes As BioStation2SDK_Enum.BS2ErrorCode
        nRes = BioStation2SDK.BS2_SetDeviceTime(sdkContext, m_DeviceID, nNowTime)
        If (nRes <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            Console.WriteLine("Got error({0}).", nRes)
            Cursor.Current = Cursors.Default
            Return False
        End If

        Cursor.Current = Cursors.Default
        Return True

    End Function

    Private Function EnableControl(ByVal nDeviceType As Integer, ByVal nChannel As Integer, ByVal bEnable As Boolean, ByVal nTimeout As Integer) As Integer
        Dim nRes As Integer
        Return nRes
    End Function

    Private Function ReadUserInfo(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As UInt32, ByVal paPassword As String) As Boolean
        Cursor.Current = Cursors.WaitCursor

        Dim bRes As Boolean = False

        Cursor.Current = Cursors.Default
        Return bRes

    End Function

    ''' <summary>
    ''' Frees each unmanaged list of the blob whose pointer is not IntPtr.Zero. The pointers are not
    ''' reset afterwards, so the same blob must not be passed here twice.
    ''' </summary>
    Private Sub FreeUserBlobObjs(ByVal sUser As BS2UserBlob)
        If (sUser.cardObjs <> IntPtr.Zero) Then Marshal.FreeHGlobal(sUser.cardObjs)
        If (sUser.fingerObjs <> IntPtr.Zero) Then Marshal.FreeHGlobal(sUser.fingerObjs)
        If (sUser.faceObjs <> IntPtr.Zero) Then Marshal.FreeHGlobal(sUser.faceObjs)
    End Sub

    ''' <summary>
    ''' Builds a user blob from the arguments and the live device, collects one card and two
    ''' fingerprints as the device's capabilities allow, and saves the result through
    ''' BioStation2SDK_DBHandler. It returns True only after AddUserBlob succeeds. Every earlier
    ''' exit, including Exit Function, returns the Boolean default of False.
    ''' </summary>
    Private Function EnrollFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As String, ByVal paPassword As String, ByVal paPersonName As String) As Boolean

        Dim bRes As Boolean
        Dim rNetDBHandler As BioStation2SDK_DBHandler

        Dim nEnrollNumber As UInt32 = 0
        Dim bLiveYn As Boolean = False

        Try

            ' An empty enrollment number, or one that UInt32.Parse rejects (non-numeric or above
            ' 4294967295), shows msg9111 and returns False.
            If paEnrollNumber.Length > 0 Then
                nEnrollNumber = UInt32.Parse(paEnrollNumber)
            Else
                MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If


        Catch ex As Exception
            MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        End Try

        Dim errorCode As BioStation2SDK_Enum.BS2ErrorCode = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS

        ' Refreshes deviceInfo so the capability flags below reflect the device being used now,
        ' even if another device was queried earlier.
        errorCode = BioStation2SDK.BS2_GetDeviceInfo(sdkContext, m_DeviceID, deviceInfo)
        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            Console.WriteLine("Can't get device information(errorCode : {0}).", errorCode)
        End If

        ' The result of SetDeviceTime is ignored, so a failed clock update does not stop the
        ' enrollment.
        SetDeviceTime()

        Dim fingerprintTemplateFormat As BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum = BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum.FORMAT_SUPREMA

        Dim cardAuthModes As New SortedSet(Of BioStation2SDK_Enum.BS2CardAuthModeEnum)
        Dim fingerAuthModes As New SortedSet(Of BioStation2SDK_Enum.BS2FingerAuthModeEnum)
        Dim idAuthModes As New SortedSet(Of BioStation2SDK_Enum.BS2IDAuthModeEnum)
        Dim faceAuthModes As New SortedSet(Of BioStation2SDK_Enum.BS2FaceAuthModeEnum)

        Dim isCardSupported As Boolean = System.Convert.ToBoolean(deviceInfo.cardSupported)
        Dim isFingerSupported As Boolean = System.Convert.ToBoolean(deviceInfo.fingerSupported)
        Dim isPinSupported As Boolean = System.Convert.ToBoolean(deviceInfo.pinSupported)
        Dim isFaceSupported As Boolean = System.Convert.ToBoolean(deviceInfo.faceSupported)

        idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.PROHIBITED)
        If (isCardSupported) Then

            ' Only allowing PROHIBITED and CARD_ONLY 
            ' if you don't want to use card blacklist function.
            cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.PROHIBITED)
            cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_ONLY)

            If (isPinSupported) Then
                cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_PIN)
                idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_PIN)

                If (isFingerSupported) Then
                    cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_BIOMETRIC_OR_PIN)
                    cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_BIOMETRIC_PIN)
                    fingerAuthModes.Add(BioStation2SDK_Enum.BS2FingerAuthModeEnum.BIOMETRIC_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_OR_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_PIN)
                End If

                If (isFaceSupported) Then
                    cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_BIOMETRIC_OR_PIN)
                    cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_BIOMETRIC_PIN)
                    faceAuthModes.Add(BioStation2SDK_Enum.BS2FaceAuthModeEnum.BIOMETRIC_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_OR_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_PIN)
                End If
            End If

            If (isFingerSupported) Then
                cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_BIOMETRIC)
                fingerAuthModes.Add(BioStation2SDK_Enum.BS2FingerAuthModeEnum.BIOMETRIC_ONLY)
                idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC)
            End If

            If (isFaceSupported) Then
                cardAuthModes.Add(BioStation2SDK_Enum.BS2CardAuthModeEnum.CARD_BIOMETRIC)
                faceAuthModes.Add(BioStation2SDK_Enum.BS2FaceAuthModeEnum.BIOMETRIC_ONLY)
                idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC)
            End If

        Else
            If (isFingerSupported) Then

                If (isPinSupported) Then
                    fingerAuthModes.Add(BioStation2SDK_Enum.BS2FingerAuthModeEnum.BIOMETRIC_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_OR_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_PIN)
                End If

                fingerAuthModes.Add(BioStation2SDK_Enum.BS2FingerAuthModeEnum.BIOMETRIC_ONLY)
                idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC)
            ElseIf (isPinSupported) Then
                idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_PIN)
            ElseIf (isFaceSupported) Then

                If (isPinSupported) Then
                    faceAuthModes.Add(BioStation2SDK_Enum.BS2FaceAuthModeEnum.BIOMETRIC_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_OR_PIN)
                    idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC_PIN)
                End If

                faceAuthModes.Add(BioStation2SDK_Enum.BS2FaceAuthModeEnum.BIOMETRIC_ONLY)
                idAuthModes.Add(BioStation2SDK_Enum.BS2IDAuthModeEnum.ID_BIOMETRIC)
            End If
        End If

        ' All counts are set to zero and all list pointers to IntPtr.Zero before anything is
        ' allocated. This way, an early failure that calls FreeUserBlobObjs skips the lists that
        ' were never allocated.
        Dim sUser As BS2UserBlob = BioStation2SDK_Util.AllocateStructure(Of BS2UserBlob)()

        sUser.user.version = 0
        sUser.user.formatVersion = 0
        sUser.user.faceChecksum = 0
        sUser.user.fingerChecksum = 0
        sUser.user.numCards = 0
        sUser.user.numFingers = 0
        sUser.user.numFaces = 0
        sUser.user.flag = 0
        sUser.cardObjs = IntPtr.Zero
        sUser.fingerObjs = IntPtr.Zero
        sUser.faceObjs = IntPtr.Zero

        ' The ID must be non-empty, at most 32 characters and parseable as UInt32. A string that
        ' passes is ASCII, so its UTF-8 bytes fit the 32-byte userID field filled below.
        Dim sUserID As String = paEnrollNumber
        If (sUserID.Length = 0) Then
            MsgBox("The user id can not be empty.", MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        ElseIf (sUserID.Length > 32) Then
            MsgBox("The user id should less than " & 32 & " words.", MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        Else
            Dim sDummy As UInt32
            If Not UInt32.TryParse(sUserID, sDummy) Then
                MsgBox("The user id should be a numeric.", MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
        End If

        Dim userID As Byte() = System.Text.Encoding.UTF8.GetBytes(sUserID)

        ' Clearing all 32 bytes first makes the unused tail zero. For example, "1234" fills bytes
        ' 0 to 3 and leaves bytes 4 to 31 at zero.
        Array.Clear(sUser.user.userID, 0, 32)
        Array.Copy(userID, sUser.user.userID, userID.Length)

        ' The validity window is fixed from 2000-01-01 00:00:00 to 2030-12-31 23:59:59. If
        ' GetTimestamp reports that either string cannot be converted, the method returns False.
        Dim sStartTime As String = "2000-01-01 00:00:00"
        If Not BioStation2SDK_Util.GetTimestamp("yyyy-MM-dd HH:mm:ss", 0, sUser.setting.startTime, sStartTime) Then
            Exit Function
        End If

        Dim sExpiryTime As String = "2030-12-31 23:59:59"
        If Not BioStation2SDK_Util.GetTimestamp("yyyy-MM-dd HH:mm:ss", 0, sUser.setting.endTime, sExpiryTime) Then
            Exit Function
        End If


        If (isCardSupported) Then
            sUser.setting.cardAuthMode = 255
        End If

        If (isFingerSupported) Then
            sUser.setting.securityLevel = 3
            sUser.setting.fingerAuthMode = 255
        End If

        If (isFaceSupported) Then
            sUser.setting.securityLevel = 3
            sUser.setting.fingerAuthMode = 255
        End If

        sUser.setting.idAuthMode = 255

        ' Set user name
        Array.Clear(sUser.name, 0, 192)

        ' Unlike the PIN, a bad name does not stop enrollment. An empty or over-long name is only
        ' logged, and the cleared name field stays empty.
        Dim sUserName As String = paPersonName
        If (sUserName.Length = 0) Then
            Console.WriteLine("[Warning] user name will be displayed as empty.")
        ElseIf (sUserName.Length > 192) Then
            Console.WriteLine("The user name should less than {0} words.", 192)
        Else
            Dim userName As Byte() = System.Text.Encoding.UTF8.GetBytes(sUserName)
            Array.Copy(userName, sUser.name, userName.Length)
        End If

        ' Photo
        sUser.photo.size = 0
        ' No photo is sent: the size is zero and the whole 16384-byte data buffer is cleared.
        Array.Clear(sUser.photo.data, 0, 16384)

        ' ------ Pin ------
        ' Pin hashing
        Array.Clear(sUser.pin, 0, 32)

        ' A PIN is required for every enrollment. An empty PIN, or one over 32 characters, returns
        ' False before any card or finger scan starts.
        Dim sPinCode As String = paPassword
        If (sPinCode.Length = 0) Then
            Console.WriteLine("Pin code can not be empty.")
            Return False
        ElseIf (sPinCode.Length > 32) Then
            Console.WriteLine("Pin code should less than {0} words.", 32)
            Return False
        End If

        ' The SDK writes the hashed PIN into this 32-byte unmanaged buffer. It is freed on the
        ' failure path and after the copy, so it never outlives this block.
        Dim pPinBufBuf As IntPtr = Marshal.AllocHGlobal(32)

        errorCode = BioStation2SDK.BS2_MakePinCode(sdkContext, paPassword, pPinBufBuf)
        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            Console.WriteLine("Can't generate pin code.")
            Marshal.FreeHGlobal(pPinBufBuf)
            Return False
        Else
            ' All 32 bytes of the hash are copied into sUser.pin, which was cleared above.
            Marshal.Copy(pPinBufBuf, sUser.pin, 0, 32)
        End If
        Marshal.FreeHGlobal(pPinBufBuf)

        ' Scan card.
        If (isCardSupported) Then
            ' Exactly one card is collected. The buffer is sized by BS2CSNCard, and that is the
            ' number of bytes copied out of cardUnion for each card.
            sUser.user.numCards = 1
            Dim cardSize As Integer = Marshal.SizeOf(GetType(BS2CSNCard))
            Dim sCard As BS2Card = BioStation2SDK_Util.AllocateStructure(Of BS2Card)()
            sUser.cardObjs = Marshal.AllocHGlobal(cardSize * sUser.user.numCards)

            Dim pCardCurrent As IntPtr = sUser.cardObjs
            ' The callback delegate is held in a field for the whole scan loop, so it stays
            ' referenced while the native call may invoke it, and it is cleared once the loop
            ' ends.
            cbCardOnReadyToScan = AddressOf ReadyToScanForCard

            Dim i As Byte = 0
            ' i only advances when a CSN card is read. A smart card shows a retry prompt and the
            ' loop asks again, while a scan error frees the lists and returns False.
            While i < sUser.user.numCards

                Dim sMessage As String = "카드를 대십시오."
                ' "Please present the card."
                MsgBox(sMessage, MsgBoxStyle.Information, "VantagePoint")

                errorCode = BioStation2SDK.BS2_ScanCard(sdkContext, m_DeviceID, sCard, cbCardOnReadyToScan)
                If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
                    MsgBox("카드 스캔 - 에러(" & errorCode & ")", MsgBoxStyle.Exclamation, "VantagePoint")
                    FreeUserBlobObjs(sUser)
                    Return False
                End If

                If System.Convert.ToBoolean(sCard.isSmartCard) Then
                    MsgBox("CSN 카드(Mifare)만 가능합니다. 재시도하십시오.", MsgBoxStyle.Exclamation, "VantagePoint")
                Else
                    Marshal.Copy(sCard.cardUnion, 0, pCardCurrent, cardSize)
                    ' The write pointer moves forward by one card size. With numCards at 1, it
                    ' ends exactly at the end of the allocated buffer.
                    pCardCurrent = CType(CType(pCardCurrent, Int64) + cardSize, IntPtr)
                    i += 1
                End If
            End While
            cbCardOnReadyToScan = Nothing
        End If

        ' Scan finger.
        If (isFingerSupported) Then
            ' Two fingers are always requested whenever the device reports finger support, so the
            ' check on the next line always passes.
            sUser.user.numFingers = 2
            If (sUser.user.numFingers > 0) Then
                Dim sFP As BS2Fingerprint

                Console.WriteLine("Trying to get fingerprint config")
                Dim fingerprintConfig As BS2FingerprintConfig
                ' The template format reported by the device replaces the FORMAT_SUPREMA default.
                ' The same format is used for scanning and is passed to AddUserBlob, so the saved
                ' templates match what the device produces.
                errorCode = BioStation2SDK.BS2_GetFingerprintConfig(sdkContext, m_DeviceID, fingerprintConfig)
                If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
                    MsgBox("지문 구성 - 에러(" & errorCode & ")", MsgBoxStyle.Exclamation, "VantagePoint")
                    FreeUserBlobObjs(sUser)
                    Return False
                End If

                fingerprintTemplateFormat = fingerprintConfig.templateFormat

                Dim fingerSize As Integer = Marshal.SizeOf(GetType(BS2Fingerprint))
                sFP = BioStation2SDK_Util.AllocateStructure(Of BS2Fingerprint)()
                ' The buffer holds two BS2Fingerprint structures back to back. pFPCurrent walks it
                ' one structure size at a time.
                sUser.fingerObjs = Marshal.AllocHGlobal(fingerSize * sUser.user.numFingers)
                Dim pFPCurrent As IntPtr = sUser.fingerObjs

                cbFingerOnReadyToScan = AddressOf ReadyToScanForFinger
                cbFingerOnReadyToScan = Nothing

                Dim converted As UInt32

                ' Each pass fills the same sFP with two templates of one finger (index 0 and 1).
                ' It verifies them, then writes the finished structure into the next slot of the
                ' buffer.
                For fingerIndex As Integer = 0 To sUser.user.numFingers - 1
                    Console.WriteLine("Trying to get fingerprint[{0}]", fingerIndex)

                    ' press the same fingerprint 2 times
                    Dim index As UInt32 = 0
                    ' index only advances on a successful scan. Either low-quality error repeats
                    ' the same template slot, while any other error frees the lists and returns
                    ' False.
                    While index < 2
                        If fingerIndex = 0 Then
                            MsgBox("첫번째 지문을 입력하십시오.", MsgBoxStyle.Information, "VantagePoint")
                        Else
                            MsgBox("두번째 지문을 입력하십시오.", MsgBoxStyle.Information, "VantagePoint")
                        End If
                        ' 40 is passed unchanged to the SDK on every capture. converted is filled
                        ' by the call but not read afterwards.
                        errorCode = BioStation2SDK.BS2_ScanFingerprintEx(sdkContext, m_DeviceID, sFP, index, 40, fingerprintTemplateFormat, converted, cbFingerOnReadyToScan)
                        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
                            If errorCode = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_ERROR_EXTRACTION_LOW_QUALITY OrElse
                               errorCode = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_ERROR_CAPTURE_LOW_QUALITY Then
                                MsgBox("지문의 품질이 낮습니다. 재시도하십시오", MsgBoxStyle.Exclamation, "VantagePoint")
                            Else
                                If errorCode = "-601" Then
                                    MsgBox("지문 스캔 - 에러(입력시간초과)", MsgBoxStyle.Exclamation, "VantagePoint")
                                Else
                                    MsgBox("지문 스캔 - 에러(" & errorCode & ")", MsgBoxStyle.Exclamation, "VantagePoint")
                                End If
                                FreeUserBlobObjs(sUser)
                                Return False
                            End If
                        Else
                            index += 1
                        End If
                    End While

                    ' verify the template (optional)
                    errorCode = BioStation2SDK.BS2_VerifyFingerprint(sdkContext, m_DeviceID, sFP)
                    ' Verification compares the two templates just captured for this finger. Any
                    ' error other than a mismatch frees the lists and returns False.
                    If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
                        If (errorCode = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_ERROR_NOT_SAME_FINGERPRINT) Then
                            MsgBox("지문 검증이 완료되지 않았습니다. 재시도 하십시오.", MsgBoxStyle.Information, "VantagePoint")
                            ' VB allows the For variable to be changed. Decrementing it and then
                            ' using Continue For brings the loop back to the same fingerIndex, so
                            ' the same finger is scanned again from both templates, and the user
                            ' can retry indefinitely.
                            fingerIndex = fingerIndex - 1
                            Continue For
                        Else
                            If errorCode = "-601" Then
                                MsgBox("지문 검증 - 에러(입력시간초과)", MsgBoxStyle.Exclamation, "VantagePoint")
                            Else
                                MsgBox("지문 검증 - 에러(" & errorCode & ")", MsgBoxStyle.Exclamation, "VantagePoint")
                            End If

                            FreeUserBlobObjs(sUser)
                            Return False
                        End If
                    End If

                    ' The finger's position (0 or 1) is stamped into the structure before it is
                    ' copied to unmanaged memory.
                    sFP.index = CType(fingerIndex, Byte)
                    sFP.flag = 0

                    ' fDeleteOld is False because the target memory is freshly allocated and holds
                    ' no earlier structure to release.
                    Marshal.StructureToPtr(sFP, pFPCurrent, False)
                    pFPCurrent = CType(CType(pFPCurrent, Int64) + fingerSize, IntPtr)
                Next
                cbFingerOnReadyToScan = Nothing
            End If
        End If

        ' All 16 access-group bytes are cleared, so the user is saved with no access group.
        Array.Clear(sUser.accessGroupId, 0, 16)
        Console.WriteLine("Trying to enroll user.")

        ' RemoveUser is called with the enrollment number before AddUserBlob, and its result is
        ' ignored. The add therefore goes ahead whether or not a previous record existed.
        rNetDBHandler = New BioStation2SDK_DBHandler
        rNetDBHandler.RemoveUser(paEnrollNumber)

        ' A failed add is logged, its buffers are freed and the result is False.
        If Not rNetDBHandler.AddUserBlob(paPersonID, sUser, fingerprintTemplateFormat) Then
            Console.WriteLine("Can not enroll user in the system.")
            FreeUserBlobObjs(sUser)
            Return False
        End If

        ' On success the buffers are freed here rather than through FreeUserBlobObjs. The effect
        ' is the same, and each pointer is freed exactly once.
        If (sUser.cardObjs <> IntPtr.Zero) Then
            Marshal.FreeHGlobal(sUser.cardObjs)
        End If

        If (sUser.fingerObjs <> IntPtr.Zero) Then
            Marshal.FreeHGlobal(sUser.fingerObjs)
        End If

        If (sUser.faceObjs <> IntPtr.Zero) Then
            Marshal.FreeHGlobal(sUser.faceObjs)
        End If

        bRes = True
        Return bRes

    End Function

    ''' <summary>
    ''' Looks up a stored user by enrollment number and enrolls that user's blob on the device given
    ''' by the deviceID and sdkContext parameters. These parameters shadow the form's fields, while
    ''' deviceInfo still comes from the form. It returns True only when BS2_EnrolUser succeeds; any
    ''' other device type, lookup miss or SDK error returns False.
    ''' </summary>
    Private Function RegisterFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As String, ByVal paPassword As String, ByVal paPersonName As String, ByVal paFingerReg As Boolean, ByVal sdkContext As IntPtr, ByVal deviceID As UInt32, ByVal isMasterDevice As Boolean) As Boolean

        Dim nEnrollNumber As UInt32 = 0
        Dim bRes As Boolean = False

        ' The same enrollment-number check as in EnrollFingerprintData: an empty or unparseable
        ' number shows msg9111 and returns False.
        Try

            If paEnrollNumber.Length > 0 Then
                nEnrollNumber = UInt32.Parse(paEnrollNumber)
            Else
                MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If


        Catch ex As Exception
            MsgBox(msg9111, MsgBoxStyle.Exclamation, "VantagePoint")
            Return False
        End Try

        Dim rFPData As UserFingerprintInfo = LoadFingerprintData(paPersonID)

        Dim strHexID As String
        Dim strDecID As String

        ' The stored IDRF must be 8 characters long or exactly BS_MAX_TEMPLATE_PER_USER characters
        ' long. Any other length shows msg9112 and returns False before the device is contacted.
        If rFPData.sIDRF.Length = 8 Then
            strDecID = Mid(rFPData.sIDRF, 1, 3)
            strHexID = Hex(CInt(Mid(rFPData.sIDRF, 4, 5)))
        ElseIf rFPData.sIDRF.Length = BS_MAX_TEMPLATE_PER_USER Then
            strDecID = "0"
            strHexID = Hex(rFPData.sIDRF)
        Else
            MsgBox(msg9112, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Function
        End If

        ' Only m_DeviceType 0 runs any code, so every other device type returns False.
        Select Case m_DeviceType
            Case 0
                ' Search user.

                Dim rUserList As New List(Of BS2User)
                Dim rNetDBHandler As BioStation2SDK_DBHandler = New BioStation2SDK_DBHandler

                ' GetUserList is searched by enrollment number, and only the first match is used,
                ' because selected is fixed at 0.
                If rNetDBHandler.GetUserList(paEnrollNumber, deviceInfo, rUserList) Then

                    Dim selected As Integer = 0
                    ' please choose a single user.
                    If (rUserList.Count > 0) Then
                        selected = 0
                        If (selected >= 0) Then
                            If (selected < rUserList.Count) Then
                                Dim user As BS2User = rUserList(selected)

                                Dim userBlobs() As BS2UserBlob = BioStation2SDK_Util.AllocateStructureArray(Of BS2UserBlob)(1)

                                ' The handler's fields are set before GetUserBlob so that the blob
                                ' it builds carries this person's ID, name, card number and
                                ' password. A failed GetUserBlob leaves bRes False.
                                rNetDBHandler.m_sdkContext = sdkContext
                                rNetDBHandler.m_PersonID = paPersonID
                                rNetDBHandler.m_PersonName = paPersonName
                                rNetDBHandler.m_CardNo = paIDRF
                                rNetDBHandler.m_Password = paPassword
                                If rNetDBHandler.GetUserBlob(deviceInfo, user, userBlobs(0)) = False Then
                                Else
                                    Dim errorCode As BioStation2SDK_Enum.BS2ErrorCode
                                    Console.WriteLine("Trying to enroll user.")
                                    ' A single blob is sent in one call. The result decides bRes,
                                    ' but the blob's unmanaged lists are freed whatever the
                                    ' outcome.
                                    errorCode = BioStation2SDK.BS2_EnrolUser(sdkContext, deviceID, userBlobs, 1, 1)
                                    If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
                                        Console.WriteLine("Got error({0}).", errorCode)
                                    Else
                                        bRes = True
                                    End If

                                    If (userBlobs(0).cardObjs <> IntPtr.Zero) Then
                                        Marshal.FreeHGlobal(userBlobs(0).cardObjs)
                                    End If

                                    If (userBlobs(0).fingerObjs <> IntPtr.Zero) Then
                                        Marshal.FreeHGlobal(userBlobs(0).fingerObjs)
                                    End If

                                    If (userBlobs(0).faceObjs <> IntPtr.Zero) Then
                                        Marshal.FreeHGlobal(userBlobs(0).faceObjs)
                                    End If
                                End If
                            Else
                                Console.WriteLine("Invalid selection[{0}]", selected)
                            End If
                        Else
                            Console.WriteLine("Invalid user index")
                        End If
                    Else
                        Console.WriteLine("There is no user.")
                    End If
                Else
                    Console.WriteLine("An error occurred while attempting to retrieve user list.")
                End If

            Case BS_MAX_TEMPLATE_PER_USER

        End Select

        Return bRes

    End Function

    ''' <summary>
    ''' Removes one user from the given device, packing the ID into a zero-padded 32-byte unmanaged
    ''' buffer the way the SDK expects. It returns False only for an empty ID or one longer than 32
    ''' characters. An SDK error is shown and logged, but the method still returns True.
    ''' </summary>
    Private Function UnregisterFingerprintData(ByVal paEnrollNumber As String, ByVal sdkContext As IntPtr, ByVal deviceID As UInt32, ByVal isMasterDevice As Boolean) As Boolean

        Dim errorCode As BioStation2SDK_Enum.BS2ErrorCode = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS

        Dim sUserID As String = paEnrollNumber
        If (sUserID.Length = 0) Then
            MsgBox("The user id can not be empty.", MsgBoxStyle.Exclamation, "VantagePoint")
            Return False
        ElseIf (sUserID.Length > 32) Then
            MsgBox("The user id should less than." & 32 & " Words", MsgBoxStyle.Exclamation, "VantagePoint")
            Return False
        End If

        Dim userIDArray As Byte()
        ' For example, "1234" gives bytes 0 to 3 from its UTF-8 encoding, and bytes 4 to 31 are
        ' zero. All 32 bytes are then copied to unmanaged memory.
        Dim userID As Byte() = New Byte(31) {}
        userIDArray = System.Text.Encoding.UTF8.GetBytes(sUserID)
        Dim pUserIDBuf As IntPtr = Marshal.AllocHGlobal(32)
        Array.Clear(userID, 0, 32)
        Array.Copy(userIDArray, 0, userID, 0, userIDArray.Length)
        Marshal.Copy(userID, 0, pUserIDBuf, 32)

        Console.WriteLine("Trying to remove a user.")
        ' The final argument is the count of IDs in the buffer, which is one here. The buffer is
        ' freed right after the call, before the result is checked.
        errorCode = BioStation2SDK.BS2_RemoveUser(sdkContext, deviceID, pUserIDBuf, 1)
        Marshal.FreeHGlobal(pUserIDBuf)
        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            Console.WriteLine("Got error({0}).", errorCode)
            MsgBox("Unregister User - Got error: " & errorCode, MsgBoxStyle.Exclamation, "VantagePoint")
        End If

        Return True

    End Function

    ''' <summary>
    ''' Removes every user from the current device in one call. Afterwards it always re-sends the
    ''' clock, and that call also resets the wait cursor set at the start.
    ''' </summary>
    Private Sub UnregisterEnrollDataAll(sender As Object, e As EventArgs)
        Cursor.Current = Cursors.WaitCursor

        Dim errorCode As BioStation2SDK_Enum.BS2ErrorCode = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS

        ' A failure only shows a message; the clock update below runs either way.
        errorCode = BioStation2SDK.BS2_RemoveAllUser(sdkContext, m_DeviceID)
        If (errorCode <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS) Then
            MsgBox("일괄 등록해제에 실패하였습니다.", MsgBoxStyle.Exclamation, "VantagePoint")
        End If

        SetDeviceTime()
    End Sub

    ''' <summary>
    ''' Uses the older BioStationSDK with m_Handle, not the BioStation2 context used everywhere else
    ''' in this class.
    ''' </summary>
    Private Sub ReadCardID(sender As Object, e As EventArgs)

        Dim rReadIDRF As UInt32 = 0
        Dim rCardType As Integer
        Dim nRes As Integer

        Cursor.Current = Cursors.WaitCursor

        nRes = BioStationSDK.BS_ReadCardIDEx(m_Handle, rReadIDRF, rCardType)

        Cursor.Current = Cursors.Default

        ' Any non-zero result shows an error message. On success, the card ID and type read into
        ' the local variables are not stored anywhere.
        If nRes <> 0 Then
            MessageBox.Show("Cannot read the card", "Error")
            Exit Sub
        End If
    End Sub

End Class
