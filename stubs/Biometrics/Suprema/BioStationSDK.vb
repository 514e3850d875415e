' Stands in for the BioStation (v1) terminal SDK wrapper: the BS_* calls and their structures, with no terminal
' behind them (the SDK and the PC's UDP socket open; every call to a terminal answers BS_ERR_NOT_CONNECTED).
Namespace ZenneVio
    Public Class BioStationSDK
        Public Const BS_SUCCESS As Integer = 0
        Public Const BS_ERR_NOT_CONNECTED As Integer = -1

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

        Public Shared Function BS_InitSDK() As Integer
            Return BS_SUCCESS
        End Function

        ' The PC's own UDP socket, for finding terminals: it opens.
        Public Shared Function BS_OpenInternalUDP(ByRef handle As Integer) As Integer
            handle = 1
            Return BS_SUCCESS
        End Function

        Public Shared Function BS_OpenSocket(ByVal ipAddr As String, ByVal port As Integer, ByRef handle As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_CloseSocket(ByVal handle As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_SetDeviceID(ByVal handle As Integer, ByVal deviceID As UInteger, ByVal deviceType As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_SetTime(ByVal handle As Integer, ByVal timeVal As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_Enable(ByVal handle As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_Disable(ByVal handle As Integer, ByVal timeout As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_ScanTemplate(ByVal handle As Integer, ByVal templateData As Byte()) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_GetUserEx(ByVal handle As Integer, ByVal userID As UInteger, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_GetUserBioStation2(ByVal handle As Integer, ByVal userID As UInteger, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_EnrollUserEx(ByVal handle As Integer, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_EnrollUserBioStation2(ByVal handle As Integer, ByVal userHdr As IntPtr, ByVal templateData As Byte()) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_SetUserImage(ByVal handle As Integer, ByVal userID As UInteger, ByVal imageSize As Integer, ByVal imageData As Byte()) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_DeleteUser(ByVal handle As Integer, ByVal userID As UInteger) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_DeleteAllUser(ByVal handle As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function

        Public Shared Function BS_ReadCardIDEx(ByVal handle As Integer, ByRef cardID As UInteger, ByRef customID As Integer) As Integer
            Return BS_ERR_NOT_CONNECTED
        End Function
    End Class
End Namespace
