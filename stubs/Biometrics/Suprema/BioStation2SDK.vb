' Stands in for the BioStation 2 terminal SDK wrapper: the BS2_* calls, their callbacks, enums and structures, on the
' terminal at the address BS2_ConnectDeviceViaIP is given (Biometrics.Reader; the device ID it answers names the
' connection). A user goes in as its blob (ID, name, PIN, CSN cards, fingerprints); a card or finger scan takes what
' is presented to the terminal (a card: its 32 data bytes; a finger: one template, BS2Fingerprint.data holds two).
' The error codes are the SDK's as the callers name them; a missing device is BS_SDK_ERROR_CANNOT_CONNECT_SOCKET.
Imports Biometrics

Namespace ZenneVio
    Public Class BioStation2SDK
        Public Delegate Sub OnDeviceFound(ByVal deviceID As UInteger)
        Public Delegate Sub OnDeviceAccepted(ByVal deviceID As UInteger)
        Public Delegate Sub OnDeviceConnected(ByVal deviceID As UInteger)
        Public Delegate Sub OnDeviceDisconnected(ByVal deviceID As UInteger)
        Public Delegate Sub OnReadyToScan(ByVal deviceID As UInteger, ByVal sequence As UInteger)

        Private Const Success As Integer = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS
        Private Const NotConnected As Integer = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_ERROR_CANNOT_CONNECT_SOCKET
        Private Const TemplateSize As Integer = 384

        ' The terminals by the device ID each answers (numbered in the order first reached).
        Private Shared ReadOnly devices As New List(Of Reader)

        ''' <summary>
        ''' In this stub BS2_Version gives a null pointer, where the SDK returns a pointer to its
        ''' version text.
        ''' </summary>
        Public Shared Function BS2_Version() As IntPtr
            Return IntPtr.Zero
        End Function

        Public Shared Function BS2_AllocateContext() As IntPtr
            Return Marshal.AllocHGlobal(4)
        End Function

        ''' <summary>
        ''' The context is just a four-byte block, and this stub's BS2_Initialize does nothing but
        ''' return success, where the SDK sets the context up before any device call.
        ''' </summary>
        Public Shared Function BS2_Initialize(ByVal context As IntPtr) As Integer
            Return Success
        End Function

        Public Shared Sub BS2_ReleaseContext(ByVal context As IntPtr)
            If context <> IntPtr.Zero Then Marshal.FreeHGlobal(context)
        End Sub

        Public Shared Function BS2_SetDeviceEventListener(ByVal context As IntPtr, ByVal cbOnDeviceFound As OnDeviceFound, ByVal cbOnDeviceAccepted As OnDeviceAccepted, ByVal cbOnDeviceConnected As OnDeviceConnected, ByVal cbOnDeviceDisconnected As OnDeviceDisconnected) As Integer
            ' The four callbacks are dropped and never called in this stub, unlike the SDK, which
            ' calls them as devices are found, accepted, connected and disconnected.
            Return Success
        End Function

        Public Shared Function BS2_ConnectDeviceViaIP(ByVal context As IntPtr, ByVal deviceAddress As String, ByVal devicePort As UShort, ByRef deviceID As UInteger) As Integer
            Dim terminal As Reader = Reader.At(deviceAddress, devicePort)
            If Not terminal.Connect() Then Return NotConnected
            SyncLock devices
                If Not devices.Contains(terminal) Then devices.Add(terminal)
                deviceID = CUInt(devices.IndexOf(terminal) + 1)
            End SyncLock
            Return Success
        End Function

        Public Shared Function BS2_DisconnectDevice(ByVal context As IntPtr, ByVal deviceID As UInteger) As Integer
            Dim terminal As Reader = Device(deviceID)
            If terminal Is Nothing Then Return NotConnected
            terminal.Disconnect()
            Return Success
        End Function

        ' A terminal with names, PINs, CSN cards and fingerprints (no photos, no faces).
        Public Shared Function BS2_GetDeviceInfo(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef deviceInfo As BS2SimpleDeviceInfo) As Integer
            Dim terminal As Reader = Device(deviceID)
            If terminal Is Nothing Then Return NotConnected
            ' Only these fields are written here. Type, connection mode, IPv4 address, user
            ' capacity and the other flags keep whatever the caller passed in, where the SDK fills
            ' them from the device.
            deviceInfo.id = deviceID
            deviceInfo.port = CUShort(terminal.Port)
            deviceInfo.userNameSupported = 1
            deviceInfo.pinSupported = 1
            deviceInfo.cardSupported = 1
            deviceInfo.fingerSupported = 1
            Return Success
        End Function

        Public Shared Function BS2_SetDeviceTime(ByVal context As IntPtr, ByVal deviceID As UInteger, ByVal gmtTime As UInteger) As Integer
            ' gmtTime is ignored and no clock is set in this stub; the SDK sets the terminal's
            ' time.
            Return If(Device(deviceID) Is Nothing, NotConnected, Success)
        End Function

        Public Shared Function BS2_GetFingerprintConfig(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef config As BS2FingerprintConfig) As Integer
            If Device(deviceID) Is Nothing Then Return NotConnected
            ' Only the template format is written. Security level, fast mode, sensitivity and
            ' sensor mode keep the caller's values instead of the terminal's.
            config.templateFormat = BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum.FORMAT_SUPREMA
            Return Success
        End Function

        ' A CSN card (type 1, 32 data bytes) in the card's union.
        Public Shared Function BS2_ScanCard(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef card As BS2Card, ByVal cbReadyToScan As OnReadyToScan) As Integer
            Dim data As Byte() = Nothing
            Dim ret As Integer = Scan(deviceID, cbReadyToScan, data)
            If ret <> Success Then Return ret
            card.isSmartCard = 0
            If card.cardUnion Is Nothing Then card.cardUnion = New Byte(1655) {}
            card.cardUnion(0) = 1
            card.cardUnion(1) = 32
            Array.Copy(data, 0, card.cardUnion, 2, Math.Min(data.Length, 32))
            Return Success
        End Function

        Public Shared Function BS2_ScanFingerprintEx(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef finger As BS2Fingerprint, ByVal templateIndex As UInteger, ByVal quality As UInteger, ByVal templateFormat As BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum, ByRef outquality As UInteger, ByVal cbReadyToScan As OnReadyToScan) As Integer
            Dim data As Byte() = Nothing
            Dim ret As Integer = Scan(deviceID, cbReadyToScan, data)
            If ret <> Success Then Return ret
            If finger.data Is Nothing Then finger.data = New Byte(2 * TemplateSize - 1) {}
            Array.Copy(data, 0, finger.data, CInt(templateIndex) * TemplateSize, Math.Min(data.Length, TemplateSize))
            ' The requested quality is echoed back as the measured one, and templateFormat is
            ' ignored. Unlike the SDK, a scan here never fails with a low-quality error.
            outquality = quality
            Return Success
        End Function

        Public Shared Function BS2_VerifyFingerprint(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef finger As BS2Fingerprint) As Integer
            ' Returns success for any connected device without comparing the blob's two templates,
            ' where the SDK returns BS_SDK_ERROR_NOT_SAME_FINGERPRINT when they differ.
            Return If(Device(deviceID) Is Nothing, NotConnected, Success)
        End Function

        ' The PIN's 32-byte hash, made here as the SDK makes it without a terminal.
        Public Shared Function BS2_MakePinCode(ByVal context As IntPtr, ByVal plainText As String, ByVal cipherText As IntPtr) As Integer
            Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
                Dim hash As Byte() = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(plainText, "")))
                Marshal.Copy(hash, 0, cipherText, 32)
            End Using
            Return Success
        End Function

        ' The users of the blobs, each with its name, PIN (as its hash), cards (the number in the last four data
        ' bytes) and fingerprints by index.
        Public Shared Function BS2_EnrolUser(ByVal context As IntPtr, ByVal deviceID As UInteger, ByVal userBlob As BS2UserBlob(), ByVal userCount As UInteger, ByVal overwrite As Byte) As Integer
            ' The overwrite flag, the setting structure (times and auth modes), the photo and the
            ' access groups are all ignored in this stub; the SDK passes them on to the terminal.
            Dim terminal As Reader = Device(deviceID)
            If terminal Is Nothing Then Return NotConnected
            For n As Integer = 0 To CInt(userCount) - 1
                Dim blob As BS2UserBlob = userBlob(n)
                Dim u As ReaderUser = terminal.User(Reader.FieldText(blob.user.userID, Text.Encoding.UTF8))
                u.Name = Reader.FieldText(blob.name, Text.Encoding.UTF8)
                u.Pin = BitConverter.ToString(blob.pin).Replace("-", "")
                u.Card = ""
                For i As Integer = 0 To blob.user.numCards - 1
                    Dim card As BS2CSNCard = CType(Marshal.PtrToStructure(blob.cardObjs + i * Marshal.SizeOf(GetType(BS2CSNCard)), GetType(BS2CSNCard)), BS2CSNCard)
                    ' Each card replaces u.Card, so only the last card's number is kept, where the
                    ' terminal keeps every card enrolled.
                    u.Card = CStr((CUInt(card.data(28)) << 24) Or (CUInt(card.data(29)) << 16) Or (CUInt(card.data(30)) << 8) Or card.data(31))
                Next
                u.Templates.Clear()
                For i As Integer = 0 To blob.user.numFingers - 1
                    Dim finger As BS2Fingerprint = CType(Marshal.PtrToStructure(blob.fingerObjs + i * Marshal.SizeOf(GetType(BS2Fingerprint)), GetType(BS2Fingerprint)), BS2Fingerprint)
                    u.Templates(finger.index) = finger.data
                Next
            Next
            Return Success
        End Function

        Public Shared Function BS2_RemoveUser(ByVal context As IntPtr, ByVal deviceID As UInteger, ByVal uids As IntPtr, ByVal uidCount As UInteger) As Integer
            Dim terminal As Reader = Device(deviceID)
            If terminal Is Nothing Then Return NotConnected
            For i As Integer = 0 To CInt(uidCount) - 1
                Dim id(31) As Byte
                Marshal.Copy(uids + i * 32, id, 0, 32)
                terminal.Users.Remove(Reader.FieldText(id, Text.Encoding.UTF8))
            Next
            Return Success
        End Function

        Public Shared Function BS2_RemoveAllUser(ByVal context As IntPtr, ByVal deviceID As UInteger) As Integer
            Dim terminal As Reader = Device(deviceID)
            If terminal Is Nothing Then Return NotConnected
            terminal.Users.Clear()
            Return Success
        End Function

        Private Shared Function Device(ByVal deviceID As UInteger) As Reader
            SyncLock devices
                If deviceID < 1 OrElse deviceID > devices.Count Then Return Nothing
                Dim terminal As Reader = devices(CInt(deviceID) - 1)
                Return If(terminal.Connected, terminal, Nothing)
            End SyncLock
        End Function

        Private Shared Function Scan(ByVal deviceID As UInteger, ByVal cbReadyToScan As OnReadyToScan, ByRef data As Byte()) As Integer
            Dim terminal As Reader = Device(deviceID)
            If terminal Is Nothing Then Return NotConnected
            ' In this stub the ready callback fires at once with sequence 0. With nothing
            ' presented, the scan fails at once with the capture timeout code rather than after
            ' waiting on the sensor.
            If cbReadyToScan IsNot Nothing Then cbReadyToScan(deviceID, 0)
            data = terminal.Scan()
            Return If(data Is Nothing, BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_ERROR_CAPTURE_TIMEOUT, Success)
        End Function
    End Class

    Public Class BioStation2SDK_Enum
        Public Enum BS2ErrorCode
            BS_SDK_SUCCESS = 1
            BS_SDK_ERROR_CANNOT_CONNECT_SOCKET = -201
            BS_SDK_ERROR_CAPTURE_TIMEOUT = -601
            BS_SDK_ERROR_CAPTURE_LOW_QUALITY = -703
            BS_SDK_ERROR_EXTRACTION_LOW_QUALITY = -704
            BS_SDK_ERROR_NOT_SAME_FINGERPRINT = -705
        End Enum

        Public Enum BS2FingerprintTemplateFormatEnum As Byte
            FORMAT_SUPREMA = 0
            FORMAT_ISO = 1
            FORMAT_ANSI = 2
        End Enum

        Public Enum BS2FingerAuthModeEnum As Byte
            BIOMETRIC_ONLY = 0
            BIOMETRIC_PIN = 1
            NONE = 255
        End Enum

        Public Enum BS2FaceAuthModeEnum As Byte
            BIOMETRIC_ONLY = 0
            BIOMETRIC_PIN = 1
            NONE = 255
        End Enum

        Public Enum BS2CardAuthModeEnum As Byte
            CARD_ONLY = 2
            CARD_BIOMETRIC = 3
            CARD_PIN = 4
            CARD_BIOMETRIC_OR_PIN = 5
            CARD_BIOMETRIC_PIN = 6
            PROHIBITED = 254
        End Enum

        Public Enum BS2IDAuthModeEnum As Byte
            ID_BIOMETRIC = 7
            ID_PIN = 8
            ID_BIOMETRIC_OR_PIN = 9
            ID_BIOMETRIC_PIN = 10
            PROHIBITED = 254
        End Enum
    End Class

    Public Class BioStation2SDK_Util
        ' A structure with its fixed arrays made, as unmanaged zeroed memory reads back.
        Public Shared Function AllocateStructure(Of T As Structure)() As T
            Dim size As Integer = Marshal.SizeOf(GetType(T))
            Dim buffer As IntPtr = Marshal.AllocHGlobal(size)
            Try
                Marshal.Copy(New Byte(size - 1) {}, 0, buffer, size)
                Return CType(Marshal.PtrToStructure(buffer, GetType(T)), T)
            Finally
                Marshal.FreeHGlobal(buffer)
            End Try
        End Function

        Public Shared Function AllocateStructureArray(Of T As Structure)(ByVal count As Integer) As T()
            Dim items(count - 1) As T
            For i As Integer = 0 To count - 1
                items(i) = AllocateStructure(Of T)()
            Next
            Return items
        End Function

        ' The time text (in format) as seconds since 1970, less zone seconds; False when it does not read.
        Public Shared Function GetTimestamp(ByVal format As String, ByVal zone As Integer, ByRef timestamp As UInteger, ByVal text As String) As Boolean
            Dim value As Date
            If Not Date.TryParseExact(text, format, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, value) Then Return False
            timestamp = CUInt((value - New Date(1970, 1, 1)).TotalSeconds - zone)
            Return True
        End Function
    End Class

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2SimpleDeviceInfo
        Public id As UInteger
        Public type As UShort
        Public connectionMode As Byte
        Public ipv4Address As UInteger
        Public port As UShort
        Public maxNumOfUser As UInteger
        Public userNameSupported As Byte
        Public userPhotoSupported As Byte
        Public pinSupported As Byte
        Public cardSupported As Byte
        Public fingerSupported As Byte
        Public faceSupported As Byte
        Public jobCodeSupported As Byte
        Public phraseCodeSupported As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2User
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public userID() As Byte
        Public formatVersion As Byte
        Public flag As Byte
        Public version As UShort
        Public numCards As Byte
        Public numFingers As Byte
        Public numFaces As Byte
        Public reserved2 As Byte
        Public fingerChecksum As UInteger
        Public faceChecksum As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2UserSetting
        Public startTime As UInteger
        Public endTime As UInteger
        Public fingerAuthMode As Byte
        Public cardAuthMode As Byte
        Public idAuthMode As Byte
        Public securityLevel As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2UserPhoto
        Public size As UInteger
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16384)> Public data() As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2Job
        Public code As UInteger
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=48)> Public label() As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2JobList
        Public numJobs As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public jobs() As BS2Job
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2UserBlob
        Public user As BS2User
        Public setting As BS2UserSetting
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=192)> Public name() As Byte
        Public photo As BS2UserPhoto
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public pin() As Byte
        Public cardObjs As IntPtr
        Public fingerObjs As IntPtr
        Public faceObjs As IntPtr
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public accessGroupId() As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2UserBlobEx
        Public user As BS2User
        Public setting As BS2UserSetting
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=192)> Public name() As Byte
        Public photo As BS2UserPhoto
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public pin() As Byte
        Public cardObjs As IntPtr
        Public fingerObjs As IntPtr
        Public faceObjs As IntPtr
        Public job As BS2JobList
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> Public phrase() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public accessGroupId() As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2CSNCard
        Public type As Byte
        Public size As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public data() As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2Card
        Public isSmartCard As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1656)> Public cardUnion() As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2Fingerprint
        Public index As Byte
        Public flag As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public reserved() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=768)> Public data() As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2Face
        Public faceIndex As Byte
        Public numOfTemplate As Byte
        Public flag As Byte
        Public reserved As Byte
        Public imageLen As UShort
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public reserved2() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16384)> Public imageData() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=22840)> Public templateData() As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2FingerprintConfig
        Public securityLevel As Byte
        Public fastMode As Byte
        Public sensitivity As Byte
        Public sensorMode As Byte
        Public templateFormat As BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2LevelUnion
        Public value As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2NumOfLevelUnion
        Public value As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure BS2DoorSchedule
        Public doorID As UInteger
        Public scheduleID As UInteger
    End Structure
End Namespace
