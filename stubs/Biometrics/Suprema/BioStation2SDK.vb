' Stands in for the BioStation 2 terminal SDK wrapper: the BS2_* calls, their callbacks, enums and structures,
' with no terminal behind them (every call to a terminal answers BS_SDK_ERROR_CANNOT_CONNECT_SOCKET).
Namespace ZenneVio
    Public Class BioStation2SDK
        Public Delegate Sub OnDeviceFound(ByVal deviceID As UInteger)
        Public Delegate Sub OnDeviceAccepted(ByVal deviceID As UInteger)
        Public Delegate Sub OnDeviceConnected(ByVal deviceID As UInteger)
        Public Delegate Sub OnDeviceDisconnected(ByVal deviceID As UInteger)
        Public Delegate Sub OnReadyToScan(ByVal deviceID As UInteger, ByVal sequence As UInteger)

        Private Const NotConnected As Integer = BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_ERROR_CANNOT_CONNECT_SOCKET

        Public Shared Function BS2_Version() As IntPtr
            Return IntPtr.Zero
        End Function

        Public Shared Function BS2_AllocateContext() As IntPtr
            Return Marshal.AllocHGlobal(4)
        End Function

        Public Shared Function BS2_Initialize(ByVal context As IntPtr) As Integer
            Return BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS
        End Function

        Public Shared Sub BS2_ReleaseContext(ByVal context As IntPtr)
            If context <> IntPtr.Zero Then Marshal.FreeHGlobal(context)
        End Sub

        Public Shared Function BS2_SetDeviceEventListener(ByVal context As IntPtr, ByVal cbOnDeviceFound As OnDeviceFound, ByVal cbOnDeviceAccepted As OnDeviceAccepted, ByVal cbOnDeviceConnected As OnDeviceConnected, ByVal cbOnDeviceDisconnected As OnDeviceDisconnected) As Integer
            Return BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS
        End Function

        Public Shared Function BS2_ConnectDeviceViaIP(ByVal context As IntPtr, ByVal deviceAddress As String, ByVal devicePort As UShort, ByRef deviceID As UInteger) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_DisconnectDevice(ByVal context As IntPtr, ByVal deviceID As UInteger) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_GetDeviceInfo(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef deviceInfo As BS2SimpleDeviceInfo) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_SetDeviceTime(ByVal context As IntPtr, ByVal deviceID As UInteger, ByVal gmtTime As UInteger) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_GetFingerprintConfig(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef config As BS2FingerprintConfig) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_ScanCard(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef card As BS2Card, ByVal cbReadyToScan As OnReadyToScan) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_ScanFingerprintEx(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef finger As BS2Fingerprint, ByVal templateIndex As UInteger, ByVal quality As UInteger, ByVal templateFormat As BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum, ByRef outquality As UInteger, ByVal cbReadyToScan As OnReadyToScan) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_VerifyFingerprint(ByVal context As IntPtr, ByVal deviceID As UInteger, ByRef finger As BS2Fingerprint) As Integer
            Return NotConnected
        End Function

        ' The PIN's 32-byte hash, made here as the SDK makes it without a terminal.
        Public Shared Function BS2_MakePinCode(ByVal context As IntPtr, ByVal plainText As String, ByVal cipherText As IntPtr) As Integer
            Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
                Dim hash As Byte() = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(plainText, "")))
                Marshal.Copy(hash, 0, cipherText, 32)
            End Using
            Return BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS
        End Function

        Public Shared Function BS2_EnrolUser(ByVal context As IntPtr, ByVal deviceID As UInteger, ByVal userBlob As BS2UserBlob(), ByVal userCount As UInteger, ByVal overwrite As Byte) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_RemoveUser(ByVal context As IntPtr, ByVal deviceID As UInteger, ByVal uids As IntPtr, ByVal uidCount As UInteger) As Integer
            Return NotConnected
        End Function

        Public Shared Function BS2_RemoveAllUser(ByVal context As IntPtr, ByVal deviceID As UInteger) As Integer
            Return NotConnected
        End Function
    End Class

    Public Class BioStation2SDK_Enum
        Public Enum BS2ErrorCode
            BS_SDK_SUCCESS = 1
            BS_SDK_ERROR_CANNOT_CONNECT_SOCKET = -201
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
