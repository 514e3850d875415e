' Stands in for the BioStation (v1) terminal SDK wrapper: the BS_* calls and their structures, on the terminal at
' the address BS_OpenSocket is given (Biometrics.Reader; a handle names an open socket). A user goes in as its
' header (BSUserHdrEx, or BS2UserHdr for the BioStation T2) and its templates, TEMPLATE_SIZE bytes each, two a
' finger; BS_ScanTemplate takes a finger presented to the terminal. Error codes: -306 no such user (as the
' callers take it), the others the stand-in's own.
Imports Biometrics

Namespace ZenneVio
    Public Class BioStationSDK
        Public Const BS_SUCCESS As Integer = 0
        Public Const BS_ERR_NOT_CONNECTED As Integer = -1
        Public Const BS_ERR_NO_FINGER As Integer = -2
        Public Const BS_ERR_NOT_FOUND As Integer = -306
        Public Const TEMPLATE_SIZE As Integer = 384

        Private Shared ReadOnly sockets As New Dictionary(Of Integer, Reader)
        Private Shared lastHandle As Integer

        ''' <summary>
        ''' These structures hold only magicNo in this stub, whereas the SDK's structures of these
        ''' names carry the terminal's full system, configuration and network settings.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Public Structure BESysInfoData
            Public magicNo As UInteger
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure BEConfigData
            Public magicNo As UInteger
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure BESysInfoDataBLN
            Public magicNo As UInteger
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure BEConfigDataBLN
            Public magicNo As UInteger
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure BSSysInfoConfig
            Public magicNo As UInteger
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure BSIPConfig
            Public magicNo As UInteger
        End Structure

        ' A user of a BioStation terminal.
        <StructLayout(LayoutKind.Sequential)>
        Public Structure BSUserHdrEx
            Public ID As UInteger
            Public reserved1 As UShort
            Public adminLevel As UShort
            Public securityLevel As UShort
            Public statusMask As UShort
            Public accessGroupMask As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=33)> Public name() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=33)> Public department() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Public password() As Byte
            Public numOfFinger As UShort
            Public duressMask As UShort
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public checksum() As UShort
            Public authMode As UShort
            Public authLimitCount As UShort
            Public reserved As UShort
            Public timedAntiPassback As UShort
            Public cardID As UInteger
            Public bypassCard As Byte
            Public disabled As Byte
            Public expireDateTime As UInteger
            Public customID As UInteger
            Public version As Integer
            Public startDateTime As UInteger
        End Structure

        ' A user of a BioStation 2 terminal, as the v1 calls carry it.
        <StructLayout(LayoutKind.Sequential)>
        Public Structure BS2UserHdr
            Public ID As UInteger
            Public headerVersion As UShort
            Public adminLevel As UShort
            Public securityLevel As UShort
            Public statusMask As UShort
            Public accessGroupMask As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=49)> Public name() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=49)> Public department() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Public password() As Byte
            Public numOfFinger As UShort
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> Public duress() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public reserved() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> Public fingerType() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public reserved1() As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> Public fingerChecksum() As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public faceChecksum() As UInteger
            Public authMode As UShort
            Public cardID As UInteger
            Public bypassCard As Byte
            Public disabled As Byte
            Public expireDateTime As UInteger
            Public customID As UInteger
            Public startDateTime As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> Public reserved2() As Byte
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure FSUserTemplateHdr
            Public numOfFinger As Integer
        End Structure

        ''' <summary>
        ''' In this stub the call sets nothing up and always returns BS_SUCCESS, unlike the SDK,
        ''' which prepares the library before any other BS_* call.
        ''' </summary>
        Public Shared Function BS_InitSDK() As Integer
            Return BS_SUCCESS
        End Function

        ' The SDK's own UDP socket (for finding terminals); no terminal is behind it.
        Public Shared Function BS_OpenInternalUDP(ByRef handle As Integer) As Integer
            handle = 0
            Return BS_SUCCESS
        End Function

        Public Shared Function BS_OpenSocket(ByVal ipAddr As String, ByVal port As Integer, ByRef handle As Integer) As Integer
            Dim terminal As Reader = Reader.At(ipAddr, port)
            If Not terminal.Connect() Then Return BS_ERR_NOT_CONNECTED
            SyncLock sockets
                lastHandle += 1
                handle = lastHandle
                sockets.Add(handle, terminal)
            End SyncLock
            Return BS_SUCCESS
        End Function

        Public Shared Function BS_CloseSocket(ByVal handle As Integer) As Integer
            Dim terminal As Reader = Socket(handle)
            If terminal Is Nothing Then Return BS_ERR_NOT_CONNECTED
            terminal.Disconnect()
            SyncLock sockets
                sockets.Remove(handle)
            End SyncLock
            Return BS_SUCCESS
        End Function

        ''' <summary>
        ''' In this stub BS_SetDeviceID, BS_SetTime, BS_Enable and BS_Disable only check that the
        ''' handle names a connected terminal. Their arguments are ignored and nothing is sent,
        ''' whereas the SDK passes the device ID, the time, the enable and the disable (with its
        ''' timeout) on to the terminal.
        ''' </summary>
        Public Shared Function BS_SetDeviceID(ByVal handle As Integer, ByVal deviceID As UInteger, ByVal deviceType As Integer) As Integer
            Return Answer(handle)
        End Function

        Public Shared Function BS_SetTime(ByVal handle As Integer, ByVal timeVal As Integer) As Integer
            Return Answer(handle)
        End Function

        Public Shared Function BS_Enable(ByVal handle As Integer) As Integer
            Return Answer(handle)
        End Function

        Public Shared Function BS_Disable(ByVal handle As Integer, ByVal timeout As Integer) As Integer
            Return Answer(handle)
        End Function

        Public Shared Function BS_ScanTemplate(ByVal handle As Integer, ByVal templateData As Byte()) As Integer
            Dim terminal As Reader = Socket(handle)
            If terminal Is Nothing Then Return BS_ERR_NOT_CONNECTED
            Dim finger As Byte() = terminal.Scan()
            If finger Is Nothing Then Return BS_ERR_NO_FINGER
            Array.Copy(finger, templateData, Math.Min(finger.Length, templateData.Length))
            Return BS_SUCCESS
        End Function

        Public Shared Function BS_GetUserEx(ByVal handle As Integer, ByVal userID As UInteger, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = FindUser(handle, userID, u)
            If ret <> BS_SUCCESS Then Return ret
            ' In this stub department, admin level, security level, access group, auth mode and
            ' the dates always come back zero. The SDK instead returns what the terminal stores
            ' for the user.
            Dim hdr As New BSUserHdrEx With {.ID = userID, .name = New Byte(32) {}, .department = New Byte(32) {}, .password = New Byte(16) {}, .checksum = New UShort(4) {}}
            Text.Encoding.UTF8.GetBytes(u.Name).CopyTo(hdr.name, 0)
            Text.Encoding.UTF8.GetBytes(u.Pin).CopyTo(hdr.password, 0)
            hdr.numOfFinger = CUShort(ReadTemplates(u, templateData, hdr.checksum))
            SplitCard(u.Card, hdr.cardID, hdr.customID)
            Marshal.StructureToPtr(hdr, userHdr, False)
            Return BS_SUCCESS
        End Function

        Public Shared Function BS_GetUserBioStation2(ByVal handle As Integer, ByVal userID As UInteger, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = FindUser(handle, userID, u)
            If ret <> BS_SUCCESS Then Return ret
            Dim hdr As New BS2UserHdr With {.ID = userID, .name = New Byte(48) {}, .department = New Byte(48) {}, .password = New Byte(16) {},
                .duress = New Byte(10) {}, .reserved = New Byte(2) {}, .fingerType = New Byte(10) {}, .reserved1 = New Byte(2) {},
                .fingerChecksum = New UInteger(10) {}, .faceChecksum = New UInteger(5) {}, .reserved2 = New Byte(10) {}}
            Text.Encoding.Unicode.GetBytes(u.Name).CopyTo(hdr.name, 0)
            Text.Encoding.Unicode.GetBytes(u.Pin).CopyTo(hdr.password, 0)
            Dim sums(4) As UShort
            hdr.numOfFinger = CUShort(ReadTemplates(u, templateData, sums))
            For i As Integer = 0 To 4
                hdr.fingerChecksum(i) = sums(i)
            Next
            SplitCard(u.Card, hdr.cardID, hdr.customID)
            Marshal.StructureToPtr(hdr, userHdr, False)
            Return BS_SUCCESS
        End Function

        Public Shared Function BS_EnrollUserEx(ByVal handle As Integer, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Dim terminal As Reader = Socket(handle)
            If terminal Is Nothing Then Return BS_ERR_NOT_CONNECTED
            Dim hdr As BSUserHdrEx = CType(Marshal.PtrToStructure(userHdr, GetType(BSUserHdrEx)), BSUserHdrEx)
            ' Only the ID, name, password, card, custom ID and templates are kept here; the SDK
            ' stores every field of the header on the terminal, so in this stub the others are
            ' lost on enrolment.
            Enroll(terminal, hdr.ID, Reader.FieldText(hdr.name, Text.Encoding.UTF8), Reader.FieldText(hdr.password, Text.Encoding.UTF8), hdr.cardID, hdr.customID, hdr.numOfFinger, templateData)
            Return BS_SUCCESS
        End Function

        Public Shared Function BS_EnrollUserBioStation2(ByVal handle As Integer, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Dim terminal As Reader = Socket(handle)
            If terminal Is Nothing Then Return BS_ERR_NOT_CONNECTED
            Dim hdr As BS2UserHdr = CType(Marshal.PtrToStructure(userHdr, GetType(BS2UserHdr)), BS2UserHdr)
            Enroll(terminal, hdr.ID, Reader.FieldText(hdr.name, Text.Encoding.Unicode), Reader.FieldText(hdr.password, Text.Encoding.Unicode), hdr.cardID, hdr.customID, hdr.numOfFinger, templateData)
            Return BS_SUCCESS
        End Function

        ''' <summary>
        ''' In this stub the image is ignored and only the user's presence on a connected terminal
        ''' is checked, unlike the SDK, which stores the image on the terminal.
        ''' </summary>
        Public Shared Function BS_SetUserImage(ByVal handle As Integer, ByVal userID As UInteger, ByVal imageSize As Integer, ByVal imageData As Byte()) As Integer
            Return FindUser(handle, userID, Nothing)
        End Function

        Public Shared Function BS_DeleteUser(ByVal handle As Integer, ByVal userID As UInteger) As Integer
            Dim ret As Integer = FindUser(handle, userID, Nothing)
            If ret = BS_SUCCESS Then Socket(handle).Users.Remove(CStr(userID))
            Return ret
        End Function

        Public Shared Function BS_DeleteAllUser(ByVal handle As Integer) As Integer
            Dim terminal As Reader = Socket(handle)
            If terminal Is Nothing Then Return BS_ERR_NOT_CONNECTED
            terminal.Users.Clear()
            Return BS_SUCCESS
        End Function

        ' A card presented to the terminal: its first four bytes are the card ID.
        Public Shared Function BS_ReadCardIDEx(ByVal handle As Integer, ByRef cardID As UInteger, ByRef customID As Integer) As Integer
            Dim terminal As Reader = Socket(handle)
            If terminal Is Nothing Then Return BS_ERR_NOT_CONNECTED
            Dim card As Byte() = terminal.Scan()
            If card Is Nothing OrElse card.Length < 4 Then Return BS_ERR_NO_FINGER
            cardID = BitConverter.ToUInt32(card, 0)
            customID = 0
            Return BS_SUCCESS
        End Function

        Private Shared Function Socket(ByVal handle As Integer) As Reader
            Dim terminal As Reader = Nothing
            SyncLock sockets
                sockets.TryGetValue(handle, terminal)
            End SyncLock
            Return If(terminal IsNot Nothing AndAlso terminal.Connected, terminal, Nothing)
        End Function

        Private Shared Function Answer(ByVal handle As Integer) As Integer
            Return If(Socket(handle) Is Nothing, BS_ERR_NOT_CONNECTED, BS_SUCCESS)
        End Function

        Private Shared Function FindUser(ByVal handle As Integer, ByVal userID As UInteger, ByRef u As ReaderUser) As Integer
            Dim terminal As Reader = Socket(handle)
            If terminal Is Nothing Then Return BS_ERR_NOT_CONNECTED
            Return If(terminal.Users.TryGetValue(CStr(userID), u), BS_SUCCESS, BS_ERR_NOT_FOUND)
        End Function

        ' The card as the terminal keeps it: the custom (site) ID and the card ID, in decimal.
        Private Shared Sub Enroll(ByVal terminal As Reader, ByVal id As UInteger, ByVal name As String, ByVal pin As String, ByVal cardID As UInteger, ByVal customID As UInteger, ByVal fingers As Integer, ByVal templateData As Byte())
            Dim u As ReaderUser = terminal.User(CStr(id))
            u.Name = name
            u.Pin = pin
            u.Card = customID & ":" & cardID
            u.Templates.Clear()
            For i As Integer = 0 To fingers - 1
                Dim t(2 * TEMPLATE_SIZE - 1) As Byte
                Array.Copy(templateData, i * t.Length, t, 0, t.Length)
                u.Templates.Add(i, t)
            Next
        End Sub

        Private Shared Sub SplitCard(ByVal card As String, ByRef cardID As UInteger, ByRef customID As UInteger)
            Dim parts As String() = card.Split(":"c)
            If parts.Length <> 2 Then Return
            UInteger.TryParse(parts(0), customID)
            UInteger.TryParse(parts(1), cardID)
        End Sub

        ' Writes the user's templates into the buffer; the count of fingers, their checksums (the sum of the
        ' first template's bytes).
        Private Shared Function ReadTemplates(ByVal u As ReaderUser, ByVal templateData As Byte(), ByVal checksums As UShort()) As Integer
            Dim i As Integer = 0
            For Each t As Byte() In u.Templates.Values
                Array.Copy(t, 0, templateData, i * t.Length, Math.Min(t.Length, templateData.Length - i * t.Length))
                Dim sum As UShort = 0
                For j As Integer = 0 To TEMPLATE_SIZE - 1
                    sum = CUShort((sum + t(j)) And &HFFFF)
                Next
                checksums(i) = sum
                i += 1
            Next
            Return i
        End Function
    End Class

    ' The SDK's return codes as the comm module (005) names them.
    Public Enum ErrorCodes
        BS_SDK_SUCCESS = BioStationSDK.BS_SUCCESS
    End Enum
End Namespace
