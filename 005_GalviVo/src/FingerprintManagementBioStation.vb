' Synchronises people's fingerprint and card records between the Data_Person_Fingerprint_BS table
' and networked fingerprint readers, calling BioStationSDK functions through one shared socket
' handle. Each device operation follows the same steps. It looks up enabled reader rows, resolves
' IP, port and device ID with LoadDeviceConnectionInfo, then disconnects, calls ConnectDevice,
' performs the action and disconnects again. Only one reader is open at a time, and ConnectDevice
' must run before any call that uses m_Handle, m_DeviceID or m_DeviceType. Templates pass through
' the shared m_TemplateData buffer: ReadUserInfo fills it from a device and SaveFingerprintData
' stores it as three-digit decimal text, while RegisterFingerprintData decodes that text back into
' the buffer before enrolling. Database rows are replaced by deleting and reinserting by PersonID,
' and LoadFingerprintData also refreshes the public mEmp fields as a side effect.
Imports System.Runtime.InteropServices

Public Class FingerprintManagementBioStation
    ''' <summary>
    ''' Holds one person's stored fingerprint record as LoadFingerprintData fills it.
    ''' sFingerprintTemplate carries the template bytes as consecutive three-digit decimal groups. A
    ''' checksum of 0 means no finger in that slot, both when RegisterFingerprintData counts fingers
    ''' and when SaveFingerprintData derives the use flags.
    ''' </summary>
    Public Structure UserFingerprintInfo
        Dim sPersonID As String
        Dim sPersonName As String
        Dim sIDRF As String
        Dim sEnrollNo As String
        Dim sPassword As String
        Dim sFingerprintUse1 As Boolean
        Dim sFingerprintUse2 As Boolean
        Dim sFingerprintTemplateChecksum1 As Integer
        Dim sFingerprintTemplateChecksum2 As Integer
        Dim sFingerprintTemplate As String
    End Structure
    ''' <summary>
    ''' Connection details for one reader. LoadDeviceConnectionInfo leaves sIPAddress empty when no
    ''' enabled reader matches, and every caller checks for the empty string before trying to
    ''' connect.
    ''' </summary>
    Public Structure DeviceConnectionInfo
        Dim sIPAddress As String
        Dim sPort As Integer
        Dim sDeviceID As Integer
    End Structure

    ''' <summary>
    ''' Looks up the enabled reader with the given name among the two fingerprint models itm2011 and
    ''' itm2012 and returns its IP, port and device ID. With no match the defaults set below are
    ''' returned (empty IP, zeros). With several matching rows the last one read wins, because each
    ''' row overwrites the same structure.
    ''' </summary>
    Private Function LoadDeviceConnectionInfo(ByVal paDeviceName As String) As DeviceConnectionInfo
        Dim mSelSql As String = ""

        Dim dataR As OleDb.OleDbDataReader
        Dim connectionInfo As New DeviceConnectionInfo

        Cursor.Current = Cursors.WaitCursor

        connectionInfo.sIPAddress = ""
        connectionInfo.sPort = 0
        connectionInfo.sDeviceID = 0

        mSelSql = "SELECT * FROM System_Device_Reader_Fingerprint"
        ' The reader name passes through SqlText, so a quote inside it is doubled instead of
        ' ending the literal.
        mSelSql = mSelSql & " WHERE ReaderEnable = N'1'" & _
                            " AND (FingerprintModel = N'" & GalviVo.CyteTecModuleFormBioMetrics.itm2011 & "'" & _
                            " OR FingerprintModel = N'" & GalviVo.CyteTecModuleFormBioMetrics.itm2012 & "')" & _
                            " AND ReaderName = N'" & SqlText(paDeviceName) & "'"

        dataR = CyteTecon.DatabaseHelper.cmdExcuteReader(mSelSql)

        Do While dataR.Read
            connectionInfo.sIPAddress = dataR.Item("FingerprintIP").ToString
            ' The port and device ID columns are read as text and converted implicitly to Integer
            ' on assignment, so a non-numeric value in either column throws here.
            connectionInfo.sPort = dataR.Item("FingerprintPort").ToString
            connectionInfo.sDeviceID = dataR.Item("FingerprintDeviceID").ToString
        Loop

        dataR.Close()

        Return connectionInfo

    End Function

    ' Maximum number of devices
    Public Const MAX_DEVICE As Integer = 128

    ' SDK for Biostations
    ' Channel opened handle
    Private m_BSHandle As Integer = -1
    ' Number of devices which is connected to the network
    Private m_BSNumOfDevice As Integer = 0
    ' BiostationA device IDs
    Private m_BSDeviceID() As UInteger
    ' BioStationA device types
    Private m_BSDeviceType() As Integer
    ' BioStationA device addresses
    Private m_BSDeviceAddr() As UInteger
    ' Number of devices which is connected by network
    Private m_BSNumOfConnectedDevice As Integer = 0
    ' Biostation connected channel handles
    Private m_BSConnectedDeviceHandle() As Integer
    ' BioStation connected device IDs
    Private m_BSConnectedDeviceID() As UInteger
    ' BioStation connected device types
    Private m_BSConnectedDeviceType() As Integer
    ' BioStation connected device addresses
    Private m_BSConnectedDeviceAddr() As UInteger

    ' Channel opened handle for BioEntry Plus/Extreme
    Private m_Handle As Integer
    ' Connected device ID
    Private m_DeviceID As UInteger
    ' For tcp connection device ip address
    Private m_DeviceAddr As UInteger
    ' Connected device type
    Private m_DeviceType As Integer
    ' The number of user records
    Private m_NumOfUser As Integer = 0
    ' The number of template
    Private m_NumOfTemplate As Integer = 0
    ' Template data buffer
    Private m_TemplateData() As Byte = Nothing
    ' User #1 fingerprint template checksum 1
    Private m_TemplateCheckSum1 As Integer
    ' User #1 fingerprint template checksum 2
    Private m_TemplateCheckSum2 As Integer

    ' Template normal size
    Public Const TEMPLATE_SIZE As Integer = 384
    ' Face template size
    Public Const FACETEMPLATE_SIZE As Integer = 2284

    ' Maximum template count of BioStation fingerprint user 
    Public Const BS_MAX_TEMPLATE_PER_USER As Integer = 10
    ' Maximum face count of fingerprint user
    Public Const BS_MAX_FACE_PER_USER As Integer = 5
    ' Maximum image size
    Public Const BS_MAX_IMAGE_SIZE As Integer = 102400

    ' Face template buffer
    Private m_FaceTemplate() As Byte = Nothing

    ' Maximum template count of BioStation fingerprint user if you limited template count
    Public Const BS_FST_MAX_FACE_TEMPLATE As Integer = 25

    ' Face template size
    Public Const BS_FST_FACETEMPLATE_SIZE As Integer = 2000

    ' Face template buffer (FaceStation)
    Private m_FaceTemplate_FST() As Byte = Nothing

    ' User data buffer
    Private m_userTemplateData As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.FSUserTemplateHdr)))

    ' BioEntry Plus system information parameter
    Private m_SysInfoBEPlus As BioStationSDK.BESysInfoData

    ' BioEntry Plus configuration parameter
    Private m_ConfigBEPlus As BioStationSDK.BEConfigData

    ' BioLite Net system information parameter
    Private m_SysInfoBLN As BioStationSDK.BESysInfoDataBLN

    ' BioLite Net configuration parameter
    Private m_ConfigBLN As BioStationSDK.BEConfigDataBLN

    ' BioStation system information configuration parameter
    Private m_SysInfoBST As BioStationSDK.BSSysInfoConfig

    ' BioStation ip information configuration parameter
    Private m_ConfigBST As BioStationSDK.BSIPConfig

    Dim m_MainForm As FingerprintManagementBioStation

    ''' <summary>
    ''' Allocates the fixed-size device and template buffers, then starts the SDK. The template
    ''' buffer holds four 384-byte templates (1536 bytes), and the face buffers hold 5 × 2284 =
    ''' 11420 and 25 × 2000 = 50000 bytes. If BS_InitSDK or BS_OpenInternalUDP does not return
    ''' success, the constructor just returns. The form is still created, and the problem only shows
    ''' up later when a device call fails.
    ''' </summary>
    Public Sub New()

        Dim ret As Integer

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_BSDeviceID = New UInteger(MAX_DEVICE - 1) {}
        m_BSDeviceType = New Integer(MAX_DEVICE - 1) {}
        m_BSDeviceAddr = New UInteger(MAX_DEVICE - 1) {}
        m_BSConnectedDeviceHandle = New Integer(MAX_DEVICE - 1) {}
        m_BSConnectedDeviceID = New UInteger(MAX_DEVICE - 1) {}
        m_BSConnectedDeviceType = New Integer(MAX_DEVICE - 1) {}
        m_BSConnectedDeviceAddr = New UInteger(MAX_DEVICE - 1) {}

        ' Create template buffer
        m_TemplateData = New Byte(TEMPLATE_SIZE * 4 - 1) {}
        m_FaceTemplate = New Byte(BS_MAX_FACE_PER_USER * FACETEMPLATE_SIZE - 1) {}
        m_FaceTemplate_FST = New Byte(BS_FST_MAX_FACE_TEMPLATE * BS_FST_FACETEMPLATE_SIZE - 1) {}

        ' Initialize Biostation SDK
        ret = BioStationSDK.BS_InitSDK()
        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
            Return
        End If

        ' Open internal UDP channel
        ret = BioStationSDK.BS_OpenInternalUDP(m_BSHandle)
        ' BS_OpenInternalUDP is reached only after BS_InitSDK succeeds. It is given m_BSHandle,
        ' which no other method here uses; all reader traffic goes through m_Handle instead.
        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
            Return
        End If

    End Sub

    ''' <summary>
    ''' Only sets the window caption; all device setup happens in the constructor and in the public
    ''' methods callers invoke.
    ''' </summary>
    Private Sub FingerprintManagementBioStation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Fingerprint Management (BioStation) :: VantagePoint"

    End Sub

    ''' <summary>
    ''' mEmpID, mEmpName, mEmpIDRF, mEmpEnrNumber and mEmpPassword are overwritten on every
    ''' LoadFingerprintData call, including the calls made inside SetEnrollData, ReadUserInfo and
    ''' RegisterFingerprintData. Their values therefore change as a side effect of those operations.
    ''' </summary>
    Public mDeviceIP As String
    Public mEmpID As String
    Public mEmpName As String
    Public mEmpIDRF As String
    Public mEmpIDX As String
    Public mEmpEnrNumber As String
    Public mEmpPassword As String


    ''' <summary>
    ''' Opens a TCP socket to one reader and records it as the current device. The dotted IP is
    ''' packed into a number with the octets in reverse order, so that System.Net.IPAddress(Long)
    ''' turns it back into the same dotted string. m_Handle is reset to 0 first and takes the new
    ''' handle only on success. paPort must parse as an Integer and paDeviceID must convert to
    ''' UInteger, or the call throws.
    ''' </summary>
    Public Function ConnectDevice(ByVal paIPAddress As String, ByVal paPort As String, ByVal paDeviceID As String) As Boolean

        Dim ret As Integer
        Dim strIP As String
        Dim strIP_Array() As String
        Dim strIPBIN As String
        Dim strIPDEC As String
        Dim IPAddress As System.Net.IPAddress
        Dim handle As Integer

        strIP = paIPAddress
        ' Expects a four-part dotted IPv4 string; fewer parts make the indexing below throw, and
        ' any extra parts are ignored.
        strIP_Array = strIP.Split(".")

        ' Each octet becomes eight binary digits, and each later octet is prepended, so the first
        ' octet ends up in the lowest eight bits. For octets a.b.c.d the final value is d×16777216
        ' + c×65536 + b×256 + a. An octet of 10, for instance, is padded from 1010 to 00001010
        ' before being joined.
        strIPBIN = Microsoft.VisualBasic.Right("00000000" & Dec2Bin(strIP_Array(0)), 8)
        strIPBIN = Microsoft.VisualBasic.Right("00000000" & Dec2Bin(strIP_Array(1)), 8) & strIPBIN
        strIPBIN = Microsoft.VisualBasic.Right("00000000" & Dec2Bin(strIP_Array(2)), 8) & strIPBIN
        strIPBIN = Microsoft.VisualBasic.Right("00000000" & Dec2Bin(strIP_Array(3)), 8) & strIPBIN
        strIPDEC = Bin2Dec(strIPBIN)

        ' With Fingerprint Machine
        m_Handle = 0
        m_DeviceID = paDeviceID
        m_DeviceAddr = strIPDEC
        ' m_DeviceType is always 0 after connecting. 0 is the only device-type branch in
        ' ReadUserInfo, RegisterFingerprintData and UpdateUserInfo that does any work.
        m_DeviceType = 0

        ' IPAddress(Long) takes the lowest byte as the first octet, so the reversed packing above
        ' yields the original a.b.c.d again for BS_OpenSocket.
        IPAddress = New System.Net.IPAddress(m_DeviceAddr)
        handle = 0
        ret = BioStationSDK.BS_OpenSocket(IPAddress.ToString(), Integer.Parse(paPort), handle)

        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
            Return False
        Else
            m_Handle = handle
            Return True
        End If

    End Function

    ''' <summary>
    ''' Closes whatever socket m_Handle holds and reports whether the SDK call succeeded. Callers
    ''' run it before every ConnectDevice and after each action and ignore its result, so it also
    ''' runs when no socket is open; after a failed connect m_Handle is 0.
    ''' </summary>
    Public Function DisconnectDevice() As Boolean
        Dim ret As Integer

        Cursor.Current = Cursors.WaitCursor

        ' Close BioStation socket at appropriate time
        ret = BioStationSDK.BS_CloseSocket(m_Handle)

        Cursor.Current = Cursors.Default

        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Sends the PC's local clock to the connected reader as whole seconds since the Unix epoch. It
    ''' first tells the SDK which device ID and type the handle belongs to, then disables the
    ''' device, sets the time and re-enables it.
    ''' </summary>
    Public Function SetDeviceTime() As Boolean
        BioStationSDK.BS_SetDeviceID(m_Handle, m_DeviceID, m_DeviceType)

        Dim dateForm As Date = Now
        ' Now is local time, so the offset is not converted to UTC. For example, a local clock one
        ' day after the epoch gives 864000000000 ticks, which the integer division by 10000000
        ' turns into 86400 seconds.
        Dim tickDiff As Long = dateForm.Ticks - New Date(1970, 1, 1).Ticks

        Dim time As Integer = CInt(tickDiff \ 10000000)

        Dim ret As Integer

        ' Only BS_SetTime's return decides the result. The disable and enable results are not
        ' checked, and the re-enable runs even when setting the time failed.
        Cursor.Current = Cursors.WaitCursor

        ' Disable control
        EnableControl(m_DeviceType, m_Handle, False, 2)

        ' Set time
        ret = BioStationSDK.BS_SetTime(m_Handle, time)

        ' Set Enable
        EnableControl(m_DeviceType, m_Handle, True, 2)

        Cursor.Current = Cursors.Default

        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Enables or disables the reader on channel nChannel, trying at most twice and stopping at the
    ''' first success. Only device types 0, 2, 4, 5 and 6 are handled; for any other type no SDK
    ''' call is made and 0 is returned. The result is the last SDK return code, so two failures
    ''' return the second error.
    ''' </summary>
    Private Function EnableControl(ByVal nDeviceType As Integer, ByVal nChannel As Integer, ByVal bEnable As Boolean, ByVal nTimeout As Integer) As Integer
        Dim ret As Integer = 0

        ' BioEntry Plus (including Extreme) or 2^nd^Station
        Select Case nDeviceType
            Case 0, 2, 4, 5, 6
                Dim i As Integer = 0
                While i < 2

                    ' BS_Disable takes nTimeout while BS_Enable does not; the If operator
                    ' evaluates only the chosen call.
                    ret = (If(bEnable, BioStationSDK.BS_Enable(nChannel), BioStationSDK.BS_Disable(nChannel, nTimeout)))
                    If ret = CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
                        Exit While
                    End If
                    i += 1
                End While
                Exit Select
        End Select

        Return ret

    End Function

    ''' <summary>
    ''' Reads one user's header and fingerprint templates from the connected reader by enroll
    ''' number, stores them with SaveFingerprintData and shows the reloaded record on the form.
    ''' Returns True only on the device-type 0 path after a successful read. Every other type falls
    ''' through with False and makes no device call.
    ''' </summary>
    Private Function ReadUserInfo(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As UInteger, ByVal paPassword As String) As Boolean

        Cursor.Current = Cursors.WaitCursor

        Dim retFlag As Boolean = False

        ' Initialize template checksum
        m_TemplateCheckSum1 = 0
        ' Reset so that a user with fewer than two fingers stores 0 for a missing slot, not a
        ' checksum left over from an earlier read.
        m_TemplateCheckSum2 = 0

        Select Case m_DeviceType
            Case 1, 2
                ' BioStation A (BA)

            Case 0
                ' BioEntry Plus (BEP)
                ' BioLite Net (BLN)

                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'nChanel : BioEntry Plus/Extreme/LIBE : Channel opened handle
                '          BioStation/A                 : device id
                'user_hdr_ex : user data
                'FP_template : user fingerprint data
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                Dim ptr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BSUserHdrEx)))

                ' Fills ptr with the user header and m_TemplateData with the template bytes. The
                ' unmanaged block is freed both on the error path and after the header has been
                ' copied out.
                Dim ret As Integer = BioStationSDK.BS_GetUserEx(m_Handle, paEnrollNumber, ptr, m_TemplateData)
                If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
                    Cursor.Current = Cursors.Default
                    Marshal.FreeHGlobal(ptr)
                    Return False
                End If


                ' The header is copied into a managed structure before FreeHGlobal, because ptr is
                ' no longer valid after that.
                Dim user_hdr As BioStationSDK.BSUserHdrEx = CType(Marshal.PtrToStructure(ptr, GetType(BioStationSDK.BSUserHdrEx)), BioStationSDK.BSUserHdrEx)

                Marshal.FreeHGlobal(ptr)

                'save fingerprint template to database
                If (user_hdr.numOfFinger > 0) Then
                    ' Only the first two finger checksums are kept, matching the two slots in the
                    ' database. For example, numOfFinger = 1 fills only m_TemplateCheckSum1 and
                    ' leaves the second at 0.
                    m_TemplateCheckSum1 = user_hdr.checksum(0).ToString
                End If

                If (user_hdr.numOfFinger > 1) Then
                    m_TemplateCheckSum2 = user_hdr.checksum(1).ToString
                End If

                ' SaveFingerprintData reads m_TemplateData and the two checksum fields set above.
                ' It must therefore run after BS_GetUserEx and before anything else changes those
                ' shared fields.
                SaveFingerprintData(paPersonID, paIDRF, paEnrollNumber, paPassword)

                'We need reload latest data from DB to ensure data right
                Dim sUserFingerprintInfo As UserFingerprintInfo = LoadFingerprintData(paPersonID)

                ' LoadFingerprintData also overwrites the public mEmp fields with this person's
                ' stored record before the form is updated.
                ShowFingerprintData(sUserFingerprintInfo)

                retFlag = True

                Exit Select

                ' BioEntry Plus Mini (BEPM)
            Case 4
                ' Suprema (SU)
            Case 5
                ' XPass (XP)
            Case 6
                ' Types 4 and 5 have empty branches and type 6 leaves the Select directly, so all
                ' three return False like the remaining types.
                Exit Select

                ' BioEntry W
            Case 7
                ' BioStation L (BS2)
            Case 8
                ' BioStation T (BS2)
            Case 9
                ' BioStation/A (BS2)
            Case 10
                ' FaceStation (FS)
        End Select

        Cursor.Current = Cursors.Default

        Return retFlag

    End Function

    ''' <summary>
    ''' Builds a user header from the stored database record and enrolls it, with templates, on the
    ''' connected reader. It returns False without touching the device if the enroll number is empty
    ''' or not an unsigned integer, or if the stored IDRF is neither 8 nor 10 characters long. It
    ''' also returns False if the enroll call fails. With paFingerReg False, the user is enrolled
    ''' with no fingers and bypassCard set to 1.
    ''' </summary>
    Private Function RegisterFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNumber As String, ByVal paPassword As String, ByVal paPersonName As String, ByVal paFingerReg As Boolean) As Boolean

        Dim tmpEnrollNumber As UInteger = 0
        Dim tmpWork As Integer
        Dim retFlag As Boolean = False
        Dim ret As Integer

        Try
            ' paEnrollNumber is parsed only as a check; the ID sent to the device comes from the
            ' stored EnrollNo further down.
            If paEnrollNumber.Length > 0 Then
                tmpEnrollNumber = UInteger.Parse(paEnrollNumber)
            Else
                Exit Function
            End If
        Catch ex As Exception
            Exit Function
        End Try

        Dim tmpCardIDHex As String
        Dim tmpCustomID As String

        ' Card number, checksums, template and user ID all come from this database row; the
        ' parameters supply only the password, the name and paFingerReg.
        Dim userFingerprintInfo As UserFingerprintInfo = LoadFingerprintData(paPersonID)

        ' An 8-character IDRF splits into a 3-digit custom ID and a 5-digit decimal card number.
        ' The card number is turned into hex here and parsed back below. For example, 12345678
        ' gives custom ID 123 and card 45678 = hex B26E, so cardID becomes 45678.
        If userFingerprintInfo.sIDRF.Length = 8 Then
            tmpCustomID = Mid(userFingerprintInfo.sIDRF, 1, 3)
            tmpCardIDHex = Hex(CInt(Mid(userFingerprintInfo.sIDRF, 4, 5)))
        ElseIf userFingerprintInfo.sIDRF.Length = BS_MAX_TEMPLATE_PER_USER Then
            tmpCustomID = "0"
            tmpCardIDHex = Hex(userFingerprintInfo.sIDRF)
        Else
            Exit Function
        End If


        tmpWork = 0

        'fingerprint needs to convert to DEC
        Dim FingerprintTemplateCheckSUM1 As UInt16 = userFingerprintInfo.sFingerprintTemplateChecksum1
        Dim FingerprintTemplateCheckSUM2 As UInt16 = userFingerprintInfo.sFingerprintTemplateChecksum2

        Dim num_of_finger As Integer = 0

        Dim numArray As Byte() = New Byte(384 * BS_MAX_TEMPLATE_PER_USER - 1) {}

        'how many finger register to this user
        For i As Integer = 0 To userFingerprintInfo.sFingerprintTemplate.Length / 3 - 1
            ' Each three-digit group of the stored text becomes one byte, in order; for example,
            ' "012255007" fills bytes 0 to 2 with 12, 255 and 7. Bytes past the end of the text
            ' keep whatever the shared buffer held before, including data from an earlier read or
            ' enrollment.
            m_TemplateData(i) = CByte(CInt(Mid(userFingerprintInfo.sFingerprintTemplate, i * 3 + 1, 3)))
        Next i

        Select Case m_DeviceType

                ' BioStation A (BA)
            Case 1, 2

                ' BioStation A (BA)
            Case 0
                Dim user_hdr_ex As New BioStationSDK.BSUserHdrEx()
                ' The arrays are declared by upper bound, so checksum has 5 entries, name and
                ' department 33 bytes each, and password 17 bytes.
                user_hdr_ex.checksum = New UShort(4) {}
                user_hdr_ex.name = New Byte(32) {}
                user_hdr_ex.department = New Byte(32) {}
                user_hdr_ex.password = New Byte(16) {}

                user_hdr_ex.authLimitCount = 0
                user_hdr_ex.timedAntiPassback = 0
                user_hdr_ex.disabled = 0

                ' count the number of fingerprint
                If (FingerprintTemplateCheckSUM1 <> 0) Then
                    ' Each nonzero stored checksum counts as one finger, so numOfFinger is 0, 1 or
                    ' 2 at this point.
                    num_of_finger += 1
                End If
                If (FingerprintTemplateCheckSUM2 <> 0) Then
                    num_of_finger += 1
                End If

                user_hdr_ex.numOfFinger = CType(num_of_finger, UShort)
                ' Without fingerprint registration the finger count is forced to 0 even when
                ' checksums are stored; the checksums are still copied into the header below.
                If (paFingerReg = False) Then
                    user_hdr_ex.numOfFinger = 0
                End If
                user_hdr_ex.checksum(0) = FingerprintTemplateCheckSUM1
                user_hdr_ex.checksum(1) = FingerprintTemplateCheckSUM2

                ' The stored EnrollNo must be numeric. CUInt throws on an empty or non-numeric
                ' value, and nothing in this method catches it.
                user_hdr_ex.ID = CUInt(userFingerprintInfo.sEnrollNo)

                ' User Password
                Dim strPassword As String = paPassword
                Dim tmpPassword As Byte() = System.Text.Encoding.UTF8.GetBytes(strPassword)
                ' The password's UTF-8 bytes are copied to the start of the 17-byte array; the
                ' remaining bytes stay 0.
                Buffer.BlockCopy(tmpPassword, 0, user_hdr_ex.password, 0, tmpPassword.Length)

                Dim tmp As Byte() = System.Text.Encoding.UTF8.GetBytes(paPersonName)
                ' Names longer than the 33-byte name array are cut to fit.
                Buffer.BlockCopy(tmp, 0, user_hdr_ex.name, 0, Math.Min(tmp.Length, user_hdr_ex.name.Length))
                user_hdr_ex.adminLevel = 241

                'user security level : please you define.
                user_hdr_ex.securityLevel = 260

                ' bypassCard follows paFingerReg: 0 when fingers are registered, 1 when the user
                ' is enrolled without fingers.
                If paFingerReg Then
                    user_hdr_ex.bypassCard = 0
                Else
                    user_hdr_ex.bypassCard = 1
                End If

                'user start date time (KST)
                user_hdr_ex.startDateTime = 978367245
                'user expire date time (KST)
                user_hdr_ex.expireDateTime = 2556117645

                ' Duress Mask
                user_hdr_ex.duressMask = 0

                'if user use only id, card only , user_hdr_ex.AUTH_MODE = 0
                user_hdr_ex.authMode = 0

                Try
                    ' A card number that does not parse as hex is stored as 0 instead of aborting
                    ' the enrollment.
                    user_hdr_ex.cardID = UInteger.Parse(tmpCardIDHex, System.Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    user_hdr_ex.cardID = 0
                End Try

                Try
                    ' A custom ID above 255 overflows CByte and is replaced by 0. For example,
                    ' IDRF 30012345 gives custom ID 300, which becomes 0.
                    user_hdr_ex.customID = CByte(Integer.Parse(tmpCustomID))
                Catch ex As Exception
                    user_hdr_ex.customID = 0
                End Try

                user_hdr_ex.version = 19

                Try
                    ' Sets all 32 bits (4294967295); the Catch assigns the same value.
                    user_hdr_ex.accessGroupMask = UInteger.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    user_hdr_ex.accessGroupMask = &HFFFFFFFFUI
                End Try

                ' Trying to enroll already enrolled user
                Dim ptr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BSUserHdrEx)))

                ' The header is copied into unmanaged memory for BS_EnrollUserEx. That memory is
                ' freed right after the call, before the result is checked.
                Marshal.StructureToPtr(user_hdr_ex, ptr, True)

                Cursor.Current = Cursors.WaitCursor

                ' Enroll
                ret = BioStationSDK.BS_EnrollUserEx(m_Handle, ptr, m_TemplateData)

                Cursor.Current = Cursors.Default

                Marshal.FreeHGlobal(ptr)

                ' On failure retFlag stays False, which SetEnrollData turns into an error message
                ' naming the reader.
                If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
                    Exit Select
                End If

                retFlag = True

                Exit Select

                ' BioEntry Plus Mini (BEPM)
            Case 4
                ' Suprema (SU)
            Case 5
                ' XPass (XP)
            Case 6

                ' BioEntry W
            Case 7
                ' BioStation L (BS2)
            Case 8
                ' BioStation T (BS2)
            Case 9
                ' BioStation/A (BS2)
            Case 10
                ' FaceStation (FS)
        End Select

        Return retFlag

    End Function


    ''' <summary>
    ''' Deletes the user with this enroll number from the connected reader. A non-numeric enroll
    ''' number returns False without any device call. A return of -306 from BS_DeleteUser is
    ''' accepted as success along with BS_SDK_SUCCESS.
    ''' </summary>
    Private Function UnregisterFingerprintData(ByVal paEnrollNumber As String) As Boolean

        Dim enrollNumber As UInteger = 0

        Dim ret As Integer

        Try
            enrollNumber = UInteger.Parse(paEnrollNumber)
        Catch ex As Exception
            Return False
        End Try

        Cursor.Current = Cursors.WaitCursor

        ' Delete user
        ret = BioStationSDK.BS_DeleteUser(m_Handle, enrollNumber)

        Cursor.Current = Cursors.Default

        ' And evaluates both comparisons, so False is returned only when the code is neither
        ' success nor -306.
        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) And ret <> -306 Then
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Removes every user from the connected reader. It returns no status, so a failed
    ''' BS_DeleteAllUser is not visible to the caller. DeleteAllEnrollData makes the same SDK call
    ''' itself and does report the outcome.
    ''' </summary>
    Private Sub UnregisterEnrollDataAll(ByVal sender As Object, ByVal e As EventArgs)

        Cursor.Current = Cursors.WaitCursor

        ' Delete user
        Dim ret As Integer = BioStationSDK.BS_DeleteAllUser(m_Handle)

        Cursor.Current = Cursors.Default

        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
            Return
        End If

    End Sub


    ''' <summary>
    ''' Asks the connected reader for a card ID and custom ID; the values land in local variables
    ''' and are not passed on.
    ''' </summary>
    Private Sub ReadCardID(ByVal sender As Object, ByVal e As EventArgs)

        Dim cardId As UInteger = 0
        Dim customId As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        ' Read card id
        Dim ret As Integer = BioStationSDK.BS_ReadCardIDEx(m_Handle, cardId, customId)

        Cursor.Current = Cursors.Default

        If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
            Return
        End If

    End Sub

    ''' <summary>
    ''' Re-enrolls the user whose enroll number is in tbEnrollNumber, using card data from tbCardNo
    ''' and keeping the templates the reader already holds. It reads the existing header and
    ''' templates from the device, overwrites the access fields and enrolls the result again. The
    ''' m_TemplateData filled by BS_GetUserEx is what gets written back.
    ''' </summary>
    Private Sub UpdateUserInfo(ByVal sender As Object, ByVal e As EventArgs)
        Dim ret As Integer
        Dim enrollNumber As UInteger = 0
        Dim paEnrollNumber As String
        Dim tmpCardID As String
        Dim tmpCustomID As Integer

        Try
            paEnrollNumber = tbEnrollNumber.Text
            ' A missing or non-numeric enroll number leaves without any message.
            enrollNumber = UInteger.Parse(paEnrollNumber)
        Catch ex As Exception
            Exit Sub
        End Try

        ' Only an 8-character card number is accepted, split as in RegisterFingerprintData into a
        ' 3-digit custom ID and a 5-digit decimal card number. Any other length leaves without
        ' contacting the reader.
        If tbCardNo.Text.Length = 8 Then
            ' CType to Integer throws if the first three characters are not numeric; that
            ' exception is not caught here.
            tmpCustomID = CType((Mid(tbCardNo.Text, 1, 3)), Integer)
            tmpCardID = Hex(CInt(Mid(tbCardNo.Text, 4, 5)))
        Else
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Select Case m_DeviceType
            Case 1, 2
                ' BioStation A (BA)

            Case 0
                Dim user_hdr_ex As New BioStationSDK.BSUserHdrEx()

                'ptr to allocated memory
                Dim ptr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BioStationSDK.BSUserHdrEx)))

                ret = BioStationSDK.BS_GetUserEx(m_Handle, enrollNumber, ptr, m_TemplateData)

                If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
                    Cursor.Current = Cursors.Default
                    Marshal.FreeHGlobal(ptr)
                    Exit Sub
                End If

                ' Starting from the header the device returned keeps the stored name, password,
                ' finger count and checksums; only the fields assigned below change.
                user_hdr_ex = CType(Marshal.PtrToStructure(ptr, GetType(BioStationSDK.BSUserHdrEx)), BioStationSDK.BSUserHdrEx)

                user_hdr_ex.adminLevel = 241

                'User Security level -> it does not server 
                user_hdr_ex.securityLevel = 260

                'BypassCard (0 : Authentication By Card Or Fingerprint 1 : Only Card
                user_hdr_ex.bypassCard = 0

                'start date time (KST)
                user_hdr_ex.startDateTime = 978367245
                'expire date time (KST)
                user_hdr_ex.expireDateTime = 2556117645

                'if user use only id, card only , user_hdr_ex.AUTH_MODE = 0
                user_hdr_ex.authMode = 0

                Try
                    user_hdr_ex.cardID = UInteger.Parse(tmpCardID, System.Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    user_hdr_ex.cardID = 0
                End Try

                Try
                    ' tmpCustomID is an Integer, converted back to text for Integer.Parse. Values
                    ' above 255 overflow CByte and fall back to 0, as in RegisterFingerprintData.
                    user_hdr_ex.customID = CByte(Integer.Parse(tmpCustomID))
                Catch ex As Exception
                    user_hdr_ex.customID = 0
                End Try

                Try
                    user_hdr_ex.accessGroupMask = UInteger.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                Catch ex As Exception
                    user_hdr_ex.accessGroupMask = &HFFFFFFFFUI
                End Try

                ' The changed header is written back into the same unmanaged block that
                ' BS_GetUserEx filled.
                Marshal.StructureToPtr(user_hdr_ex, ptr, True)

                ret = BioStationSDK.BS_EnrollUserEx(m_Handle, ptr, m_TemplateData)

                ' A failed re-enroll is reported to the user. ptr is freed either way.
                If ret <> CInt((ErrorCodes.BS_SDK_SUCCESS)) Then
                    MessageBox.Show(GalviVo.CyteTecModuleFormBioMetrics.msg1705)
                End If

                Marshal.FreeHGlobal(ptr)

                ' BioEntry Plus Mini (BEPM)
            Case 4
                ' Suprema (SU)
            Case 5
                ' XPass (XP)
            Case 6

                ' BioEntry W
            Case 7
                ' BioStation L (BS2)
            Case 8
                ' BioStation T (BS2)
            Case 9
                ' BioStation/A (BS2)
            Case 10
                ' FaceStation (FS)
        End Select

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Converts a non-negative whole number, passed untyped, to binary digits without padding. It
    ''' tests one bit per pass, starting from the lowest. For 10 the passes test 1, 2, 4 and 8 and
    ''' build 1010. For 0 the result is "0", because the loop body runs once before the condition.
    ''' Values of 2^31 or more return the text "Too big" instead of digits.
    ''' </summary>
    Public Function Dec2Bin(ByVal myNum) As String
        Dim quo As Integer, sNum As String
        sNum = ""
        If myNum >= 2 ^ 31 Then
            Dec2Bin = "Too big"
            Exit Function
        End If
        Do
            ' The And works on whole numbers, so bit quo is set exactly when masking with 2^quo
            ' leaves 2^quo.
            If (myNum And 2 ^ quo) = 2 ^ quo Then
                sNum = "1" & sNum
            Else
                sNum = "0" & sNum
            End If
            quo += 1
        Loop While 2 ^ quo <= myNum
        Dec2Bin = sNum
    End Function

    ''' <summary>
    ''' Reads a string of 0 and 1 digits from left to right, doubling the total and adding each
    ''' digit; 1010 gives ((1×2+0)×2+1)×2+0 = 10. The Long result holds a 32-digit string such as
    ''' the packed IP address without overflow, and an empty string gives 0.
    ''' </summary>
    Public Function Bin2Dec(ByVal Bin As String) As Long
        Dim i As Integer, myNum As Long
        myNum = 0
        For i = 1 To Len(Bin)
            myNum = myNum * 2 + CInt(Mid(Bin, i, 1))
        Next
        Bin2Dec = myNum
    End Function

    ''' <summary>
    ''' Doubles each single quote so that a value can sit inside an N'...' literal; for example,
    ''' Gate'A becomes Gate''A.
    ''' </summary>
    Private Function SqlText(ByVal paValue As String) As String
        Return Replace(paValue, "'", "''")
    End Function

    Private Function GetExistEnrollNo(ByVal paEmpID As String, ByVal paEnrollNumber As String) As Boolean
        'check existing enrollNumber is usd by other employee, if yes return true
        Dim strSelSql As String
        Dim varEnrollNo As Object = Nothing

        strSelSql = "SELECT * FROM Data_Person_Fingerprint_BS"
        strSelSql = strSelSql & " WHERE PersonID <> N'" & SqlText(paEmpID) & "'" & _
                                " AND EnrollNo = N'" & SqlText(paEnrollNumber) & "'"

        ' Any result other than Nothing counts as the enroll number already being used by someone
        ' else.
        varEnrollNo = CyteTecon.DatabaseHelper.cmdExcuteScalar(strSelSql)
        If varEnrollNo IsNot Nothing Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Query that SetAllEnrollData runs for each reader to list cardholders; it must return a
    ''' PersonID column. SetEnrollData builds its own query in a local variable of the same name,
    ''' which leaves this field unchanged. The field must therefore be set from outside before
    ''' SetAllEnrollData runs.
    ''' </summary>
    Public mBatchCardHolderSQL As String

    'check default in database, if no needs to save default data to database
    Public Sub SaveDefaultCardHolderFingerData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paPassword As String)

        Dim strFingerprintIP As String = ""
        Dim strReaderName As String = ""
        Dim strSelect As String
        Dim varEnrollNo As Object = Nothing
        Dim strMaxEnrollNo As String
        Dim strInsert As String
        Dim strFingerprintUse1 As String
        Dim strFingerprintUse2 As String

        varEnrollNo = Nothing

        'check existing empid is already in database
        strSelect = "SELECT * FROM Data_Person_Fingerprint_BS"
        strSelect = strSelect & " WHERE PERSONID = N'" & SqlText(paPersonID) & "'"
        ' A person who already has a row is left untouched; only a person without one gets a new
        ' default record with the next enroll number.
        varEnrollNo = CyteTecon.DatabaseHelper.cmdExcuteScalar(strSelect)
        If Not varEnrollNo Is Nothing Then
            Exit Sub
        End If

        ' get max enroll no and plus next enrollno, for new enroll number
        Dim strEnrollNo As String = "0"

        strSelect = "SELECT MAX(EnrollNo) FROM Data_Person_Fingerprint_BS"
        ' The new enroll number is one more than the current maximum; with a maximum of 41 the new
        ' row gets 42. An empty table, where MAX yields null, gives 1, because empty text or an
        ' exception while reading the value both count as 0.
        varEnrollNo = CyteTecon.DatabaseHelper.cmdExcuteScalar(strSelect)

        ' check and make sure return result is int number
        Try
            strEnrollNo = varEnrollNo.ToString
            If strEnrollNo = "" Then
                strEnrollNo = "0"
            End If
        Catch ex As Exception
            strEnrollNo = "0"
        End Try

        ' strMaxEnrollNo is a String, so the sum is turned back into text for the insert.
        strMaxEnrollNo = CInt(strEnrollNo) + 1


        strFingerprintUse1 = "0"
        strFingerprintUse2 = "0"

        strFingerprintIP = ""
        strReaderName = ""

        'Delete existing, just in case if existing but no fingerprint template, but card exists in fingerprint, should not controller permission
        strSelect = "DELETE FROM Data_Person_Fingerprint_BS"
        strSelect = strSelect & " WHERE PersonID = N'" & SqlText(paPersonID) & "'"
        ' Uses the same delete-then-insert order as SaveFingerprintData, so writes from this class
        ' leave one row per PersonID.
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSelect)

        'Insert into Fingerprint table
        strInsert = "INSERT INTO Data_Person_Fingerprint_BS"
        strInsert = strInsert & "(PersonID, IDRF, EnrollNo, Password, FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2, FingerprintTemplateCheckSum2, FingerprintTemplate,  FingerMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
        strInsert = strInsert & " VALUES("
        strInsert = strInsert & "N'" & SqlText(paPersonID) & "',"
        strInsert = strInsert & "N'" & SqlText(paIDRF) & "',"
        strInsert = strInsert & "N'" & strMaxEnrollNo & "',"
        strInsert = strInsert & "N'" & SqlText(paPassword) & "',"
        ' Both finger slots start unused with checksum 0 and an empty template.
        ' RegisterFingerprintData reads such a row as zero fingers.
        strInsert = strInsert & "N'0',"
        strInsert = strInsert & "0,"
        strInsert = strInsert & "N'0',"
        strInsert = strInsert & "0,"
        strInsert = strInsert & "N'',"
        strInsert = strInsert & "N'',"
        strInsert = strInsert & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strInsert = strInsert & "N'" & CyteTecon.Common.gLoginID & "',"
        strInsert = strInsert & "N'127.0.0.1')"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strInsert)

    End Sub


    ''' <summary>
    ''' Writes the current contents of m_TemplateData and the two checksum fields to the person's
    ''' row, replacing any existing row. It relies on ReadUserInfo having just filled those shared
    ''' fields from the device.
    ''' </summary>
    Private Sub SaveFingerprintData(ByVal paPersonID As String, ByVal paIDRF As String, ByVal paEnrollNo As String, ByVal paPassword As String)
        Dim sFingerprintTemplate As String = ""
        Dim sFingerprintChecksum1 As Integer
        Dim sFingerprintChecksum2 As Integer

        For i2 As Integer = 0 To m_TemplateData.Length - 1
            ' Each byte of the 1536-byte buffer becomes exactly three decimal digits, so the
            ' stored text is 4608 characters long; byte 7 is written as 007 and byte 255 as 255.
            ' This fixed width is what lets RegisterFingerprintData cut the text back into bytes
            ' three characters at a time.
            sFingerprintTemplate = sFingerprintTemplate & Microsoft.VisualBasic.Right("000" & m_TemplateData(i2).ToString(), 3)
        Next

        sFingerprintChecksum1 = m_TemplateCheckSum1
        sFingerprintChecksum2 = m_TemplateCheckSum2

        Dim strFingerprintUse1 As String
        Dim strFingerprintUse2 As String
        ' A slot is marked used when its checksum is nonzero; for example, checksums 5123 and 0
        ' give flags 1 and 0.
        strFingerprintUse1 = IIf(m_TemplateCheckSum1 = 0, "0", "1")
        strFingerprintUse2 = IIf(m_TemplateCheckSum2 = 0, "0", "1")

        Dim strInsert As String

        'Delete existing, just in case if existing but no fingerprint template, but card exists in fingerprint, should not controlller permission
        strInsert = "DELETE FROM Data_Person_Fingerprint_BS"
        strInsert = strInsert & " WHERE PersonID = N'" & SqlText(paPersonID) & "'"
        ' Deleting first keeps a single row per PersonID, since the insert below always adds a new
        ' one.
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strInsert)

        'Insert into Fingerprint table
        strInsert = "INSERT INTO Data_Person_Fingerprint_BS"
        strInsert = strInsert & "(PersonID, IDRF, EnrollNo, Password, FingerprintUse1, FingerprintTemplateCheckSum1, FingerprintUse2, FingerprintTemplateCheckSum2, FingerprintTemplate, FingerMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
        strInsert = strInsert & " VALUES("
        strInsert = strInsert & "N'" & SqlText(paPersonID) & "',"
        strInsert = strInsert & "N'" & SqlText(paIDRF) & "',"
        strInsert = strInsert & "N'" & SqlText(paEnrollNo) & "',"
        strInsert = strInsert & "N'" & SqlText(paPassword) & "',"
        strInsert = strInsert & "N'" & strFingerprintUse1 & "',"
        ' Checksums go into the statement as quoted text, like the other values.
        strInsert = strInsert & "N'" & sFingerprintChecksum1 & "',"
        strInsert = strInsert & "N'" & strFingerprintUse2 & "',"
        strInsert = strInsert & "N'" & sFingerprintChecksum2 & "',"
        strInsert = strInsert & "N'" & sFingerprintTemplate & "',"
        strInsert = strInsert & "N'',"
        strInsert = strInsert & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strInsert = strInsert & "N'" & CyteTecon.Common.gLoginID & "',"
        strInsert = strInsert & "N'127.0.0.1')"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strInsert)

    End Sub


    ''' <summary>
    ''' Reads the person's row from Data_Person_Fingerprint_BS into a UserFingerprintInfo, with the
    ''' name looked up separately in Data_Person. When no row exists, every field keeps the empty or
    ''' zero default set below. The public mEmp fields are then overwritten from the result, whether
    ''' or not a row was found.
    ''' </summary>
    Public Function LoadFingerprintData(ByVal paPersonID As String) As UserFingerprintInfo

        Dim strSelectFingerprint As String

        Dim dataR As OleDb.OleDbDataReader

        Dim FingerprintDBInfo As New UserFingerprintInfo
        Dim mErrMsg As String = ""


        Cursor.Current = Cursors.WaitCursor

        FingerprintDBInfo.sPersonID = ""
        FingerprintDBInfo.sPersonName = ""
        FingerprintDBInfo.sIDRF = ""
        FingerprintDBInfo.sEnrollNo = ""
        FingerprintDBInfo.sPassword = ""
        FingerprintDBInfo.sFingerprintUse1 = False
        FingerprintDBInfo.sFingerprintUse2 = False
        FingerprintDBInfo.sFingerprintTemplateChecksum1 = 0
        FingerprintDBInfo.sFingerprintTemplateChecksum2 = 0
        FingerprintDBInfo.sFingerprintTemplate = ""

        strSelectFingerprint = "SELECT * FROM Data_Person_Fingerprint_BS"
        strSelectFingerprint = strSelectFingerprint & " WHERE PersonID = N'" & SqlText(paPersonID) & "'"

        dataR = CyteTecon.DatabaseHelper.cmdExcuteReader(strSelectFingerprint)

        ' Each row overwrites the structure, so with duplicate rows the last one read wins.
        Do While dataR.Read
            FingerprintDBInfo.sPersonID = dataR.Item("PersonID").ToString & ""
            ' The name is looked up by paPersonID rather than the stored PersonID; the two match
            ' because the query filters on it.
            FingerprintDBInfo.sPersonName = CyteTecon.CommonFunctions.getFieldValue("PersonLastName", "Data_Person", "PersonID", paPersonID)
            FingerprintDBInfo.sIDRF = dataR.Item("IDRF").ToString & ""
            FingerprintDBInfo.sEnrollNo = dataR.Item("EnrollNo").ToString & ""
            FingerprintDBInfo.sPassword = dataR.Item("Password").ToString & ""
            ' The flag is True only when the column text is exactly True; 1, 0 or empty all give
            ' False.
            FingerprintDBInfo.sFingerprintUse1 = IIf(dataR.Item("FingerprintUse1").ToString = "True", True, False)
            FingerprintDBInfo.sFingerprintUse2 = IIf(dataR.Item("FingerprintUse2").ToString = "True", True, False)
            ' Checksums are converted implicitly from text to Integer, so a non-numeric stored
            ' value throws here.
            FingerprintDBInfo.sFingerprintTemplateChecksum1 = dataR.Item("FingerprintTemplateCheckSum1").ToString
            FingerprintDBInfo.sFingerprintTemplateChecksum2 = dataR.Item("FingerprintTemplateCheckSum2").ToString
            FingerprintDBInfo.sFingerprintTemplate = dataR.Item("FingerprintTemplate").ToString & ""
        Loop

        mEmpID = FingerprintDBInfo.sPersonID
        mEmpName = FingerprintDBInfo.sPersonName
        mEmpIDRF = FingerprintDBInfo.sIDRF
        mEmpEnrNumber = FingerprintDBInfo.sEnrollNo
        mEmpPassword = FingerprintDBInfo.sPassword

        dataR.Close()

        LoadFingerprintData = FingerprintDBInfo

        Cursor.Current = Cursors.Default

    End Function

    ''' <summary>
    ''' Copies a loaded record into the form's text boxes and check boxes; checksums are shown as
    ''' decimal text.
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

    ''' <summary>
    ''' Tells whether the person's first finger slot is marked in use. The result is False only when
    ''' a row exists and its FingerprintUse1 reads as False. With no row, nFingerUse stays "0" and
    ''' the function returns True, and any other text such as True or 1 also returns True.
    ''' </summary>
    Public Function GetFingerUseOrNot(ByVal pPID As String) As Boolean
        Dim nStr5 As String = ""
        Dim dataR5 As OleDb.OleDbDataReader
        Dim nFingerUse As String = "0"

        nStr5 = "select PersonID, FingerprintUse1 " & _
                "from Data_Person_Fingerprint_BS " & _
                "where PersonID = N'" & SqlText(pPID) & "'"
        dataR5 = CyteTecon.DatabaseHelper.cmdExcuteReader(nStr5)
        If dataR5.HasRows Then
            Do While dataR5.Read
                nFingerUse = dataR5.Item("FingerprintUse1").ToString
            Loop
        End If
        dataR5.Close()
        If nFingerUse = "False" Then
            GetFingerUseOrNot = False
        Else
            GetFingerUseOrNot = True
        End If
    End Function


    ''' <summary>
    ''' Enrolls one person on every enabled fingerprint reader at paDeviceIP that serves one of the
    ''' person's access rights. It returns "OK0000" when all succeed, or a message naming the last
    ''' failing reader. The person's card row in Data_Person_Cardholder supplies up to ten
    ''' access-right IDs. The join keeps readers whose SystemWorkID, DeviceID and ReaderID are
    ''' listed under one of those rights. Each matching reader is looked up by name, connected,
    ''' enrolled with RegisterFingerprintData and disconnected.
    ''' </summary>
    Public Function SetEnrollData(ByVal paDeviceIP As String, ByVal paEmpID As String, ByVal paEmpName As String, ByVal paCardNo As String, ByVal paEnrollNumber As String, ByVal paPassword As String, ByVal paFingerReg As Boolean) As String

        Dim retFlag As Boolean
        Dim dataR As OleDb.OleDbDataReader
        Dim mDeviceName As String = ""
        Dim mErrMsg As String = "OK0000"
        Dim mBatchCardHolderSQL As String = ""

        Dim strAccessID1 As String
        Dim strAccessID2 As String
        Dim strAccessID3 As String
        Dim strAccessID4 As String
        Dim strAccessID5 As String
        Dim strAccessID6 As String
        Dim strAccessID7 As String
        Dim strAccessID8 As String
        Dim strAccessID9 As String
        Dim strAccessID10 As String

        ' Called only for its side effect of refreshing the public mEmp fields; the returned
        ' structure is discarded, and RegisterFingerprintData loads the row again.
        LoadFingerprintData(paEmpID)

        ' Fingerprint Device Type - M2011T = "BioStation", M2012T = "BioStation"

        strAccessID1 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID1", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        ' All ten lookups use the same person-and-card filter, so a person with several cards only
        ' gets the rights tied to the card passed in paCardNo.
        strAccessID2 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID2", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID3 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID3", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID4 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID4", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID5 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID5", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID6 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID6", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID7 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID7", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID8 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID8", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID9 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID9", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")
        strAccessID10 = CyteTecon.CommonFunctions.getFieldValueWhere("IDAccessRightID10", "Data_Person_Cardholder", "PersonID = N'" & SqlText(paEmpID) & "' AND IDRF = N'" & SqlText(paCardNo) & "'")


        mBatchCardHolderSQL = "SELECT        Data_AccessRight_Detail.AccessRightID, System_Device_Reader_Fingerprint.SystemWorkID, System_Device_Reader_Fingerprint.DeviceID, "
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     System_Device_Reader_Fingerprint.ReaderID, System_Device_Reader_Fingerprint.ReaderEnable, System_Device_Reader_Fingerprint.ReaderName,"
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     System_Device_Reader_Fingerprint.FingerprintModel, System_Device_Reader_Fingerprint.FingerprintDeviceID,"
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     System_Device_Reader_Fingerprint.FingerprintIP, System_Device_Reader_Fingerprint.FingerprintPort"
        mBatchCardHolderSQL = mBatchCardHolderSQL & " FROM"
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     System_Device_Reader_Fingerprint INNER JOIN"
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     Data_AccessRight_Detail ON System_Device_Reader_Fingerprint.SystemWorkID = Data_AccessRight_Detail.SystemWorkID AND "
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     System_Device_Reader_Fingerprint.DeviceID = Data_AccessRight_Detail.DeviceID AND "
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     System_Device_Reader_Fingerprint.ReaderID = Data_AccessRight_Detail.ReaderID"
        mBatchCardHolderSQL = mBatchCardHolderSQL & " WHERE "
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     ReaderEnable = N'1' " & _
                                                    " AND (FingerprintModel = N'" & GalviVo.CyteTecModuleFormBioMetrics.itm2011 & "'" & _
                                                    " OR FingerprintModel = N'" & GalviVo.CyteTecModuleFormBioMetrics.itm2012 & "')"
        ' The ten IDs are OR-ed together. A reader linked to several of them appears once per
        ' matching right, so it is connected and enrolled once per row.
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     AND (AccessRightID = N'" & SqlText(strAccessID1) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID2) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID3) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID4) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID5) & "'" & _
                                                    " OR " & _
                                                    "                 AccessRightID = N'" & SqlText(strAccessID6) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID7) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID8) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID9) & "'" & _
                                                    " OR AccessRightID = N'" & SqlText(strAccessID10) & "')"

        ' Rows with an empty AccessRightID are excluded, so empty slots among the ten IDs cannot
        ' match blank rights.
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     AND  AccessRightID <> N''"
        ' Only readers with exactly this IP are considered. The connection details for each row
        ' still come from LoadDeviceConnectionInfo by reader name, which also requires one of the
        ' two fingerprint models.
        mBatchCardHolderSQL = mBatchCardHolderSQL & "     AND System_Device_Reader_Fingerprint.FingerprintIP= N'" & SqlText(paDeviceIP) & "'"

        dataR = CyteTecon.DatabaseHelper.cmdExcuteReader(mBatchCardHolderSQL)
        Do While dataR.Read
            mDeviceName = dataR.Item("ReaderName").ToString

            'return deviceIp , port, deviceID
            Dim tmDevice As DeviceConnectionInfo = LoadDeviceConnectionInfo(mDeviceName)

            ' An empty IP means no enabled reader of the two models has this name; the row is
            ' skipped without counting as a failure.
            If tmDevice.sIPAddress <> "" Then
                ' First disconnect previous device
                DisconnectDevice()

                ' Connect new selected device
                If ConnectDevice(tmDevice.sIPAddress, tmDevice.sPort, tmDevice.sDeviceID) Then

                    'Reg fingerprint to fingerprintdevice
                    retFlag = RegisterFingerprintData(paEmpID, paCardNo, paEnrollNumber, paPassword, paEmpName, paFingerReg)

                    ' The assignments of False to the function name are replaced by the final
                    ' assignment of mErrMsg, so callers only see the message text.
                    If retFlag = False Then
                        mErrMsg = mDeviceName & ": " & paEmpName & ": " & GalviVo.CyteTecModuleFormBioMetrics.msg1705
                        SetEnrollData = False
                    End If
                Else
                    DisconnectDevice()
                    SetEnrollData = False
                    mErrMsg = mDeviceName & " - " & GalviVo.CyteTecModuleFormBioMetrics.msg1612
                End If

                ' Disconnect runs after every attempt, so the next row starts from a closed socket
                ' even when this reader failed.
                DisconnectDevice()
            End If
        Loop

        dataR.Close()

        ' Only the last failure's message survives; earlier messages are overwritten, and later
        ' successful rows do not clear it.
        SetEnrollData = mErrMsg

    End Function

    ''' <summary>
    ''' Deletes the user with paEnrollNumber from every enabled reader of the two fingerprint models
    ''' at paDeviceIP. It uses the same look-up, disconnect, connect, act, disconnect order as
    ''' SetEnrollData. Returns "OK0000", or the message for the last reader that failed.
    ''' </summary>
    Public Function DeleteEnrollData(ByVal paDeviceIP As String, ByVal paEnrollNumber As String, ByVal paEmpId As String, ByVal paEmpName As String, ByVal paCardNumber As String) As String

        Dim mSelSql As String = ""
        Dim dataR As OleDb.OleDbDataReader
        Dim retFlag As Boolean
        Dim mDeviceName As String = ""
        Dim mErrMsg As String = "OK0000"

        DeleteEnrollData = True

        mSelSql = "SELECT * FROM System_Device_Reader_Fingerprint"
        mSelSql = mSelSql & " WHERE ReaderEnable = N'1'" & _
                            " AND (FingerprintModel = N'" & GalviVo.CyteTecModuleFormBioMetrics.itm2011 & "'" & _
                            " OR FingerprintModel = N'" & GalviVo.CyteTecModuleFormBioMetrics.itm2012 & "')"

        ' Unlike SetEnrollData, readers are not filtered by the person's access rights, so the
        ' user is removed from each matching reader at this IP.
        mSelSql = mSelSql & " AND FingerprintIP = N'" & SqlText(paDeviceIP) & "'"

        dataR = CyteTecon.DatabaseHelper.cmdExcuteReader(mSelSql)
        Do While dataR.Read
            mDeviceName = dataR.Item("ReaderName").ToString

            'return deviceIp , port, deviceID
            Dim tmDevice As DeviceConnectionInfo = LoadDeviceConnectionInfo(mDeviceName)

            If tmDevice.sIPAddress <> "" Then
                ' First disconnect previous device
                DisconnectDevice()

                ' Connect new selected device
                If ConnectDevice(tmDevice.sIPAddress, tmDevice.sPort, tmDevice.sDeviceID) Then

                    'Unreg fingerprint to fingerprintdevice
                    retFlag = UnregisterFingerprintData(paEnrollNumber)

                    ' False here covers both a non-numeric enroll number and any SDK return other
                    ' than the codes UnregisterFingerprintData accepts.
                    If retFlag = False Then
                        mErrMsg = mDeviceName & ": " & paEmpName & ": " & GalviVo.CyteTecModuleFormBioMetrics.msg1705
                        DeleteEnrollData = False
                    End If
                Else
                    DisconnectDevice()
                    DeleteEnrollData = False
                    mErrMsg = mDeviceName & " - " & GalviVo.CyteTecModuleFormBioMetrics.msg1612
                End If

                DisconnectDevice()
            End If

        Loop

        dataR.Close()

        DeleteEnrollData = mErrMsg

    End Function


    ''' <summary>
    ''' Re-enrolls stored cardholders either on one reader IP or, when paDeviceIP equals itmAll, on
    ''' every enabled itm2011 reader in FingerprintDeviceID order. For each reader it runs
    ''' mBatchCardHolderSQL and reads each listed person's fingerprint rows. Each row is passed to
    ''' SetEnrollData with that reader's IP. Returns True only if every SetEnrollData call made
    ''' returns "OK0000".
    ''' </summary>
    Public Function SetAllEnrollData(ByVal paDeviceIP As String) As Boolean

        Dim strSql As String = ""
        Dim dataR As OleDb.OleDbDataReader
        Dim dataCardHolder As OleDb.OleDbDataReader
        Dim dataFingerprint As OleDb.OleDbDataReader
        Dim bFingerUse As Boolean
        Dim bRetFlag1 As Boolean = True
        Dim bRetFlag2 As Boolean = True
        Dim bRetFlag3 As Boolean = True

        Dim mPersonID As String
        Dim mName As String
        Dim mIDRF As String
        Dim mEnrollNumber As String
        Dim mPassword As String
        Dim mDeviceName As String = ""
        Dim mReaderCount As Integer

        ' The all-readers branch filters on the itm2011 model only, while the single-IP branch has
        ' no model filter. In either case SetEnrollData later limits itself to the two fingerprint
        ' models.
        If paDeviceIP = GalviVo.CyteTecModuleFormBioMetrics.itmAll Then
            strSql = "SELECT * FROM System_Device_Reader_Fingerprint"
            strSql = strSql & " WHERE ReaderEnable = N'1' AND FingerprintModel = N'" & GalviVo.CyteTecModuleFormBioMetrics.itm2011 & "'"
            strSql = strSql & " ORDER BY FingerprintDeviceID ASC"
        Else
            strSql = "SELECT * FROM System_Device_Reader_Fingerprint"
            strSql = strSql & " WHERE ReaderEnable = N'1' " & _
                            " AND FingerprintIP = N'" & SqlText(paDeviceIP) & "'"
        End If

        mReaderCount = 0
        dataR = CyteTecon.DatabaseHelper.cmdExcuteReader(strSql)
        Do While dataR.Read
            mDeviceName = dataR.Item("ReaderName").ToString
            mReaderCount = 0

            ' The field mBatchCardHolderSQL runs once per reader. Its cardholder list is not tied
            ' to the current reader; SetEnrollData does the per-reader access-right matching.
            dataCardHolder = CyteTecon.DatabaseHelper.cmdExcuteReader(mBatchCardHolderSQL)
            Do While dataCardHolder.Read

                Dim mEmpID As String = dataCardHolder.Item("PersonID").ToString

                'prepare save fingerprint info to database
                strSql = "SELECT * FROM Data_Person_Fingerprint_BS"
                strSql = strSql & " WHERE PersonID = N'" & SqlText(mEmpID) & "'"

                dataFingerprint = CyteTecon.DatabaseHelper.cmdExcuteReader(strSql)
                Do While dataFingerprint.Read
                    mPersonID = dataFingerprint.Item("PersonID").ToString
                    mIDRF = dataFingerprint.Item("IDRF").ToString
                    mEnrollNumber = dataFingerprint.Item("EnrollNo").ToString
                    mPassword = dataFingerprint.Item("Password").ToString

                    mName = CyteTecon.CommonFunctions.getFieldValue("PersonLastName", "Data_Person", "PersonID", mPersonID)

                    ' GetFingerUseOrNot runs its own query for the same person, and its result
                    ' becomes paFingerReg, deciding whether fingers or only the card are enrolled.
                    bFingerUse = GetFingerUseOrNot(mPersonID)

                    ' Card numbers exactly 20 characters long are skipped. bRetFlag2 then keeps
                    ' the previous person's outcome, so a skipped person neither clears nor adds a
                    ' failure.
                    If (mIDRF.Length <> 20) Then
                        ' SetEnrollData picks its readers at this IP by access right, so one
                        ' person may be enrolled on several readers per call.
                        bRetFlag2 = (SetEnrollData(dataR.Item("FingerprintIP").ToString, mPersonID, mName, mIDRF, mEnrollNumber, mPassword, bFingerUse) = "OK0000")
                    End If

                    If bRetFlag2 = False Then
                        bRetFlag3 = False
                    End If

                Loop
                dataFingerprint.Close()

            Loop
            dataCardHolder.Close()
        Loop

        dataR.Close()

        ' bRetFlag3 starts True and only ever turns False, so it records whether any call failed.
        SetAllEnrollData = bRetFlag3

    End Function


    ''' <summary>
    ''' Clears all users from each enabled reader at paDeviceIP, of any model, connecting to each in
    ''' turn. Returns False if any clear fails. It stops at the first reader it cannot connect to,
    ''' leaving later readers untouched.
    ''' </summary>
    Public Function DeleteAllEnrollData(ByVal paDeviceIP As String) As Boolean
        Dim strSql As String = ""
        Dim dataR As OleDb.OleDbDataReader
        Dim bRetFlag As Boolean
        Dim bRetFlag2 As Boolean

        Dim m As String = ""
        Dim mIDRF As String = ""
        Dim mEnrollNumber As String = ""
        Dim mPassword As String = ""

        Dim mPersonID As String = ""
        Dim mName As String = ""

        Dim nReaderName As String = ""


        bRetFlag = True
        bRetFlag2 = True

        strSql = "SELECT * FROM System_Device_Reader_Fingerprint"
        strSql = strSql & " WHERE ReaderEnable = N'1' " & _
                        " AND FingerprintIP = N'" & SqlText(paDeviceIP) & "'"

        dataR = CyteTecon.DatabaseHelper.cmdExcuteReader(strSql)
        Do While dataR.Read
            nReaderName = dataR.Item("ReaderName").ToString

            Dim tmDevice As DeviceConnectionInfo = LoadDeviceConnectionInfo(nReaderName)


            ' Readers whose name does not resolve through LoadDeviceConnectionInfo are skipped and
            ' do not affect the result.
            If tmDevice.sIPAddress <> "" Then
                ' First disconnect previous device
                DisconnectDevice()

                ' Connect new selected device
                If ConnectDevice(tmDevice.sIPAddress, tmDevice.sPort, tmDevice.sDeviceID) Then

                    ' Success here is a return value of 0, compared directly rather than against
                    ' BS_SDK_SUCCESS.
                    bRetFlag = BioStationSDK.BS_DeleteAllUser(m_Handle) = 0

                    If bRetFlag = False Then
                        bRetFlag2 = False
                    End If
                Else
                    DisconnectDevice()
                    bRetFlag2 = False
                    ' Exit Do ends the reader loop early; the reader is still closed below with
                    ' dataR.Close.
                    Exit Do
                End If

                DisconnectDevice()

            End If
        Loop

        dataR.Close()

        ' bRetFlag2 is the combined result; bRetFlag only holds the latest reader's outcome.
        Return bRetFlag2
    End Function


End Class
