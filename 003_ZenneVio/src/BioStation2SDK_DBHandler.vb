' Moves BioStation 2 user records between the OLE DB database and the SDK's user blob structures.
' Reads go through a chain of GetUserBlob or GetUserBlobEx overloads, from a CSN card to a user ID
' string, then to a filled BS2User, then to the blob itself. AddUserBlob and AddUserBlobEx write a
' blob into the per-table rows inside one transaction, and RemoveUser deletes them again. Every
' command runs on the shared DatabaseHelper.gDatabaseConnection, which must already be open. The
' caller owns the unmanaged card, finger and face buffers that GetUserBlob and GetUserBlobEx
' allocate, because this class never frees them.
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Imaging
Imports CyteTecon

''' <summary>
''' Holds per-person state that callers set before building a blob: the SDK context handle and the
''' person's name, card number and password. The database handle is the global connection, not a
''' member of this class.
''' </summary>
Friend Class BioStation2SDK_DBHandler

    ''' <summary>
    ''' SDK context handle passed to BS2_MakePinCode. It must be valid before GetUserBlob is called
    ''' on a device that supports PINs.
    ''' </summary>
    Friend m_sdkContext As IntPtr

    Friend m_PersonID As String
    ''' <summary>
    ''' Copied into the blob's name by the GetUserBlob overload that takes a BS2User, not read from
    ''' the database, so set it before that call.
    ''' </summary>
    Friend m_PersonName As String
    ''' <summary>
    ''' Read by Hex() as a decimal number when a card record is built, so it must hold digits that
    ''' convert to a number.
    ''' </summary>
    Friend m_CardNo As String
    ''' <summary>
    ''' Plain-text password that BS2_MakePinCode turns into the 32-byte PIN written to the blob.
    ''' </summary>
    Friend m_Password As String

   ''' <summary>
   ''' Deletes the user row whose id equals the 32-byte zero-padded form of userID, the form
   ''' AddUserBlob stores, and the rows AddUserBlob adds with it. Returns False when no user row matched.
   ''' </summary>
   Public Function RemoveUser(ByVal userID As String) As Boolean

       ' The user key is a fixed 32-byte array holding the UTF-8 ID followed by zero padding.
       ' Array.Copy throws if the encoded ID is longer than 32 bytes.
       Dim byteUserID(31) As Byte
       Dim strDeviceID As Byte() = Encoding.UTF8.GetBytes(userID)

       Array.Clear(byteUserID, 0, 32)
       Array.Copy(strDeviceID, 0, byteUserID, 0, strDeviceID.Length)

       ' The id column stores the padded byte array, so the parameter is the byte array and not
       ' the string.
       Dim cmd As New OleDbCommand("DELETE FROM Data_Person_Fingerprint_BS2User WHERE id = ?", DatabaseHelper.gDatabaseConnection)
       cmd.Parameters.AddWithValue("@idParam", byteUserID)

       ' If no user row was deleted, the related tables are left untouched and the method reports
       ' failure.
       If cmd.ExecuteNonQuery() < 1 Then
           Return False
       End If

       ' Only CommandText changes inside the loop; the single parameter bound above stays
       ' attached, so every table is matched on the same padded ID.
       For Each strTable As String In {"UserSetting", "UserName", "UserPhoto", "PinCode", "CSNCard", "Fingerprint", "Face"}
           cmd.CommandText = "DELETE FROM Data_Person_Fingerprint_BS2" & strTable & " WHERE userID = ?"
           cmd.ExecuteNonQuery()
       Next

       Return True
   End Function

   ''' <summary>
   ''' Fills userList with one BS2User per view row that matches paEnrollNumber. Card, finger and
   ''' face counts are forced to 0 when deviceInfo says the device lacks that feature. Returns True
   ''' even when nothing matched, so callers check userList.Count.
   ''' </summary>
   Public Function GetUserList(ByVal paEnrollNumber As String, ByRef deviceInfo As BS2SimpleDeviceInfo, ByRef userList As List(Of BS2User)) As Boolean

       Dim cmd As New OleDbCommand("SELECT userID, formatVersion, flag, version, fingerChecksum, faceChecksum, numCards, numFingers, numFaces " & _
                                   " FROM Data_Person_Fingerprint_BS2UserView WHERE userID = ?", DatabaseHelper.gDatabaseConnection)
       cmd.Parameters.AddWithValue("@userIDParam", paEnrollNumber)

       Dim Reader As OleDbDataReader = cmd.ExecuteReader()

       ' The list is cleared first, so rows from an earlier call never stay in it.
       userList.Clear()
       Dim user As BS2User

       Do While Reader.Read()
           ' A fresh structure per row keeps each list entry separate; the ID bytes are zeroed
           ' before the UTF-8 copy so shorter IDs end in zero padding.
           user = BioStation2SDK_Util.AllocateStructure(Of BS2User)()
           Array.Clear(user.userID, 0, 32)

           Dim strUserID As String = CStr(Reader(0))
           Dim strDeviceID As Byte() = Encoding.UTF8.GetBytes(strUserID)

           Array.Copy(strDeviceID, 0, user.userID, 0, strDeviceID.Length)

           user.formatVersion = Convert.ToByte(Reader(1))
           user.flag = Convert.ToByte(Reader(2))
           user.version = Convert.ToUInt16(Reader(3))
           user.fingerChecksum = Convert.ToUInt32(Reader(4))
           user.faceChecksum = Convert.ToUInt32(Reader(5))

           ' Gating the counts by device support keeps later blob builders from allocating or
           ' sending data the device cannot store.
           If Convert.ToBoolean(deviceInfo.cardSupported) Then
               user.numCards = Convert.ToByte(Reader(6))
           Else
               user.numCards = 0
           End If

           If Convert.ToBoolean(deviceInfo.fingerSupported) Then
               user.numFingers = Convert.ToByte(Reader(7))
           Else
               user.numFingers = 0
           End If

           If Convert.ToBoolean(deviceInfo.faceSupported) Then
               user.numFaces = Convert.ToByte(Reader(8))
           Else
               user.numFaces = 0
           End If

           userList.Add(user)

       Loop
       Reader.Close()

       Return True
   End Function

 ''' <summary>
 ''' Finds the user who owns a CSN card by matching type, size and raw data, then hands off to the
 ''' string overload. If no card matches, the ID stays empty and that overload returns False.
 ''' </summary>
 Public Function GetUserBlob(ByRef deviceInfo As BS2SimpleDeviceInfo, ByRef csnCard As BS2CSNCard, ByRef userBlob As BS2UserBlob) As Boolean

    Dim strUserId As String = ""

    Dim cmd As New OleDbCommand("SELECT userID FROM Data_Person_Fingerprint_BS2CSNCard WHERE type = ? AND size = ? AND data = ?", DatabaseHelper.gDatabaseConnection)

    cmd.Parameters.AddWithValue("@typeParam", csnCard.type)
    cmd.Parameters.AddWithValue("@sizeParam", csnCard.size)
    cmd.Parameters.AddWithValue("@dataParam", csnCard.data)

    Dim Reader As OleDbDataReader = cmd.ExecuteReader()

    ' Only the first matching row is used; extra owners of the same card are ignored.
    If Reader.Read Then
       strUserId = CStr(Reader(0))
    End If

    Reader.Close()

    Return GetUserBlob(deviceInfo, strUserId, userBlob)

 End Function

 ''' <summary>
 ''' Loads the user header from the view by padded ID, then passes the filled BS2User to the blob
 ''' builder. Returns False for an empty ID or when no row matches.
 ''' </summary>
 Public Function GetUserBlob(ByRef deviceInfo As BS2SimpleDeviceInfo, ByVal userID As String, ByRef userBlob As BS2UserBlob) As Boolean
       If userID.Length > 0 Then
           Dim user As BS2User = BioStation2SDK_Util.AllocateStructure(Of BS2User)()
           Array.Clear(user.userID, 0, 32)

           ' Example: ID "17" becomes bytes 0x31 0x37 followed by 30 zero bytes, the same padded
           ' key RemoveUser and AddUserBlob use.
           Dim strDeviceID As Byte() = Encoding.UTF8.GetBytes(userID)

           Array.Copy(strDeviceID, 0, user.userID, 0, strDeviceID.Length)

           Dim cmd As New OleDbCommand("SELECT userID, formatVersion, flag, version, fingerChecksum, faceChecksum, numCards, numFingers, numFaces " & _
                                       "FROM Data_Person_Fingerprint_BS2UserView WHERE userID = ?", DatabaseHelper.gDatabaseConnection)
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", user.userID)

           Dim Reader As OleDbDataReader = cmd.ExecuteReader()

           ' Only columns 1 to 8 are read; the ID already in user.userID is kept rather than
           ' re-read from column 0.
           If Reader.Read() Then
               user.formatVersion = Convert.ToByte(Reader(1))
               user.flag = Convert.ToByte(Reader(2))
               user.version = Convert.ToUInt16(Reader(3))
               user.fingerChecksum = Convert.ToUInt32(Reader(4))
               user.faceChecksum = Convert.ToUInt32(Reader(5))

               If Convert.ToBoolean(deviceInfo.cardSupported) Then
                   user.numCards = Convert.ToByte(Reader(6))
               Else
                   user.numCards = 0
               End If

               If Convert.ToBoolean(deviceInfo.fingerSupported) Then
                   user.numFingers = Convert.ToByte(Reader(7))
               Else
                   user.numFingers = 0
               End If

               If Convert.ToBoolean(deviceInfo.faceSupported) Then
                   user.numFaces = Convert.ToByte(Reader(8))
               Else
                   user.numFaces = 0
               End If

               ' The reader is closed before the nested call because that call runs new readers on
               ' the same connection.
               Reader.Close()
               Return GetUserBlob(deviceInfo, user, userBlob)
           End If

           Reader.Close()
           Return False
       End If

       Return False

   End Function

   ''' <summary>
   ''' Builds a BS2UserBlob for targetUser, using database rows for settings, photo, fingerprints,
   ''' faces and access groups. It uses the class fields for the name, PIN and card. It returns
   ''' False only when PIN generation fails; missing rows leave their parts empty or unchanged.
   ''' </summary>
   Public Function GetUserBlob(ByRef deviceInfo As BS2SimpleDeviceInfo, ByRef targetUser As BS2User, ByRef userBlob As BS2UserBlob) As Boolean

       ' The header is copied first, so the counts in targetUser decide below how many card,
       ' finger and face records are allocated.
       userBlob.user = targetUser

       Dim cmd As New OleDbCommand
       cmd.Connection = DatabaseHelper.gDatabaseConnection
       cmd.CommandText = "SELECT startTime, endTime, fingerAuthMode, cardAuthMode, idAuthMode, securityLevel FROM Data_Person_Fingerprint_BS2UserSetting WHERE userID = ?"
       cmd.Parameters.Clear()
       cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

       Dim Reader As OleDbDataReader = cmd.ExecuteReader()
       ' If there is no settings row, userBlob.setting keeps whatever values the caller passed in.
       If Reader.Read Then
           userBlob.setting.startTime = Convert.ToUInt32(Reader(0))
           userBlob.setting.endTime = Convert.ToUInt32(Reader(1))
           userBlob.setting.fingerAuthMode = Convert.ToByte(Reader(2))
           userBlob.setting.cardAuthMode = Convert.ToByte(Reader(3))
           userBlob.setting.idAuthMode = Convert.ToByte(Reader(4))
           userBlob.setting.securityLevel = Convert.ToByte(Reader(5))
       End If
       Reader.Close()

       ' The 192-byte name buffer is zeroed so the UTF-8 bytes of m_PersonName end in padding; a
       ' name longer than the buffer makes Array.Copy throw.
       Array.Clear(userBlob.name, 0, 192)
       If Convert.ToBoolean(deviceInfo.userNameSupported) Then
           Dim strDeviceID As Byte() = Encoding.UTF8.GetBytes(m_PersonName)
           Array.Copy(strDeviceID, 0, userBlob.name, 0, strDeviceID.Length)
       End If

       ' Photo size and buffer are reset first, so a blob without a photo row carries size 0 and
       ' all-zero data.
       userBlob.photo.size = 0
       Array.Clear(userBlob.photo.data, 0, 16384)
       If Convert.ToBoolean(deviceInfo.userPhotoSupported) Then
           cmd.CommandText = "SELECT size, data from Data_Person_Fingerprint_BS2UserPhoto WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           If Reader.Read() Then
               Dim size As UInt32, data As Byte()
               size = Convert.ToUInt32(Reader(0))
               data = Reader(1)
               userBlob.photo.size = size
               ' Only size bytes are copied into the 16384-byte buffer; a size larger than the
               ' stored data or the buffer makes Array.Copy throw.
               If size > 0 Then
                   Array.Copy(data, 0, userBlob.photo.data, 0, size)
               End If
           End If
           Reader.Close()
       End If

       Array.Clear(userBlob.pin, 0, 32)
       If Convert.ToBoolean(deviceInfo.pinSupported) Then
           ' BS2_MakePinCode writes 32 bytes into this unmanaged buffer, which is freed on both
           ' the failure and the success path.
           Dim pinCode As IntPtr = Marshal.AllocHGlobal(32)
           Dim ret As BioStation2SDK_Enum.BS2ErrorCode
           ret = BioStation2SDK.BS2_MakePinCode(m_sdkContext, m_Password, pinCode)
           ' A failed PIN build aborts the whole blob with False, after any photo and settings
           ' have already been filled in.
           If ret <> BioStation2SDK_Enum.BS2ErrorCode.BS_SDK_SUCCESS Then
               Console.WriteLine("Can't generate pin code.")
               Marshal.FreeHGlobal(pinCode)
               Return False
           Else
               Marshal.Copy(pinCode, userBlob.pin, 0, 32)
               Marshal.FreeHGlobal(pinCode)
           End If
       End If

       ' The card record is built from m_CardNo, not from the card table, and only the first
       ' record slot in the allocated buffer is written.
       If (targetUser.numCards > 0) Then
           Dim CardNo8 As String
           ' Takes the last 8 hex digits, padded on the left. Example: m_CardNo "1234567" gives
           ' Hex "12D687", which becomes "0012D687".
           CardNo8 = Right("00000000" & Hex(m_CardNo), 8)
           Dim cardData As Byte() = New Byte(3) {}
           ' Each two-digit pair is prefixed with "&H" so the string-to-Byte conversion parses it
           ' as hex. Continuing the example, the bytes are 00, 12, D6 and 87.
           cardData(0) = "&H" & Mid(CardNo8, 1, 2)
           cardData(1) = "&H" & Mid(CardNo8, 3, 2)
           cardData(2) = "&H" & Mid(CardNo8, 5, 2)
           cardData(3) = "&H" & Mid(CardNo8, 7, 2)

           Dim csncard As New BS2CSNCard
           Dim csncardPtr As IntPtr = userBlob.cardObjs
           csncard = CType(Marshal.PtrToStructure(csncardPtr, GetType(BS2CSNCard)), BS2CSNCard)

           ' Type 1 with a 32-byte data field. The card number fills the last four bytes, most
           ' significant byte first, after 28 zero bytes.
           csncard.type = 1
           csncard.size = 32
           csncard.data = New Byte(31) {}

           csncard.data(0) = &H0 : csncard.data(1) = &H0 : csncard.data(2) = &H0 : csncard.data(3) = &H0 : csncard.data(4) = &H0 : csncard.data(5) = &H0 : csncard.data(6) = &H0
           csncard.data(7) = &H0 : csncard.data(8) = &H0 : csncard.data(9) = &H0 : csncard.data(10) = &H0 : csncard.data(11) = &H0 : csncard.data(12) = &H0 : csncard.data(13) = &H0
           csncard.data(14) = &H0 : csncard.data(15) = &H0 : csncard.data(16) = &H0 : csncard.data(17) = &H0 : csncard.data(18) = &H0 : csncard.data(19) = &H0 : csncard.data(20) = &H0
           csncard.data(21) = &H0 : csncard.data(22) = &H0 : csncard.data(23) = &H0 : csncard.data(24) = &H0 : csncard.data(25) = &H0 : csncard.data(26) = &H0 : csncard.data(27) = &H0

           csncard.data(28) = cardData(0)
           csncard.data(29) = cardData(1)
           csncard.data(30) = cardData(2)
           csncard.data(31) = cardData(3)

           ' One record slot per card count is allocated; the caller must free this buffer.
           userBlob.cardObjs = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BS2CSNCard)) * targetUser.numCards)
           csncardPtr = userBlob.cardObjs

           ' The record is written field by field as type byte, size byte and 32 data bytes, which
           ' is 34 bytes starting at offset 0.
           Marshal.WriteByte(csncardPtr, csncard.type)
           csncardPtr = csncardPtr + 1
           Marshal.WriteByte(csncardPtr, csncard.size)
           csncardPtr = csncardPtr + 1
           Marshal.Copy(csncard.data, 0, csncardPtr, 32)
           csncardPtr = csncardPtr + 32
       Else
           userBlob.cardObjs = IntPtr.Zero
       End If

       If targetUser.numFingers > 0 Then
           cmd.CommandText = "SELECT fingerIndex, flag, data FROM Data_Person_Fingerprint_BS2Fingerprint WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           ' The buffer has room for numFingers records, so the query is expected to return no
           ' more rows than that count.
           userBlob.fingerObjs = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BS2Fingerprint)) * targetUser.numFingers)
           Dim fingerPtr As IntPtr = userBlob.fingerObjs
           Do While Reader.Read()
               Dim index As Byte, flag As Byte, data As Byte()
               index = Convert.ToByte(Reader(0))
               flag = Convert.ToByte(Reader(1))
               data = Reader(2)

               ' Each record is written as index byte, flag byte, two skipped bytes and 768
               ' template bytes, a stride of 772 bytes. The stored data must be at least 768
               ' bytes.
               Marshal.WriteByte(fingerPtr, index)
               fingerPtr = fingerPtr + 1
               Marshal.WriteByte(fingerPtr, flag)
               fingerPtr = fingerPtr + 3
               Marshal.Copy(data, 0, fingerPtr, 768)
               fingerPtr = fingerPtr + 768
           Loop
           Reader.Close()
       Else
           userBlob.fingerObjs = IntPtr.Zero
       End If

       If targetUser.numFaces > 0 Then
           cmd.CommandText = "SELECT faceIndex, numOfTemplate, flag, imageLen, imageData, templateData " & _
                             "FROM Data_Person_Fingerprint_BS2Face WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           ' Room for numFaces records; each row fills one record at the running pointer.
           userBlob.faceObjs = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BS2Face)) * targetUser.numFaces)
           Dim facePtr As IntPtr = userBlob.faceObjs
           Do While Reader.Read()
               Dim index As Byte, numOfTemplate As Byte, flag As Byte, imageLen As UInt16, image As Byte(), templates As Byte()
               index = Convert.ToByte(Reader(0))
               numOfTemplate = Convert.ToByte(Reader(1))
               flag = Convert.ToByte(Reader(2))
               imageLen = Convert.ToUInt16(Reader(3))
               image = Reader(4)
               templates = Reader(5)

               ' Each record is written as index, template count, flag, one skipped byte, a 16-bit
               ' image length and two skipped bytes. Then come 16384 image bytes and 90240
               ' template bytes, a stride of 106632.
               Marshal.WriteByte(facePtr, index)
               facePtr += 1
               Marshal.WriteByte(facePtr, numOfTemplate)
               facePtr += 1
               Marshal.WriteByte(facePtr, flag)
               facePtr += 2
               Marshal.WriteInt16(facePtr, imageLen)
               facePtr += 4
               Marshal.Copy(image, 0, facePtr, 16384)
               facePtr += 16384
               Marshal.Copy(templates, 0, facePtr, 90240)
               facePtr += 90240
           Loop
           Reader.Close()
       Else
           userBlob.faceObjs = IntPtr.Zero
       End If

       ' Up to 16 access group IDs are loaded; unused slots stay 0.
       Array.Clear(userBlob.accessGroupId, 0, 16)
       Dim count As Integer = 0

       cmd.CommandText = "SELECT accessGroupId from Data_Person_Fingerprint_BS2UserAccessGroup WHERE userID = ?"
       cmd.Parameters.Clear()
       cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

       Reader = cmd.ExecuteReader()
       Do While Reader.Read()
           ' Interlocked.Increment returns the new count while count - 1 then gives the old one,
           ' so Min picks the old value. Example: on the first row count goes 0 to 1 and Min(1, 0)
           ' = 0, so rows fill slots 0, 1, 2 and so on.
           userBlob.accessGroupId(Math.Min(System.Threading.Interlocked.Increment(count), (count - 1))) = Convert.ToUInt32(Reader(0))
           ' Stops after the sixteenth row so the index never passes the last slot.
           If count >= 16 Then
               Exit Do
           End If
       Loop
       Reader.Close()

       Return True
   End Function

   ''' <summary>
   ''' Card-lookup entry point for the extended blob. It finds the owning user ID by card type, size
   ''' and data, then delegates to the string overload.
   ''' </summary>
   Public Function GetUserBlobEx(ByRef deviceInfo As BS2SimpleDeviceInfo, ByRef csnCard As BS2CSNCard, ByRef userBlob As BS2UserBlobEx) As Boolean

       Dim strUserId As String = ""

       Dim cmd As New OleDbCommand("SELECT userID FROM Data_Person_Fingerprint_BS2CSNCard WHERE type = ? AND size = ? AND data = ?", DatabaseHelper.gDatabaseConnection)

       cmd.Parameters.AddWithValue("@typeParam", csnCard.type)
       cmd.Parameters.AddWithValue("@sizeParam", csnCard.size)
       cmd.Parameters.AddWithValue("@dataParam", csnCard.data)

       Dim Reader As OleDbDataReader = cmd.ExecuteReader()

       If Reader.Read Then
           strUserId = CStr(Reader(0))
       End If

       Reader.Close()

       Return GetUserBlobEx(deviceInfo, strUserId, userBlob)

   End Function

   ''' <summary>
   ''' Same header load as the plain GetUserBlob string overload, but it ends in GetUserBlobEx so
   ''' jobs and phrase are filled as well.
   ''' </summary>
   Public Function GetUserBlobEx(ByRef deviceInfo As BS2SimpleDeviceInfo, ByVal userID As String, ByRef userBlob As BS2UserBlobEx) As Boolean
       If userID.Length > 0 Then
           Dim user As BS2User = BioStation2SDK_Util.AllocateStructure(Of BS2User)()
           Array.Clear(user.userID, 0, 32)

           Dim strDeviceID As Byte() = Encoding.UTF8.GetBytes(userID)

           Array.Copy(strDeviceID, 0, user.userID, 0, strDeviceID.Length)

           Dim cmd As New OleDbCommand("SELECT userID, formatVersion, flag, version, fingerChecksum, faceChecksum, numCards, numFingers, numFaces " & _
                                       "FROM Data_Person_Fingerprint_BS2UserView WHERE userID = ?", DatabaseHelper.gDatabaseConnection)
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", user.userID)

           Dim Reader As OleDbDataReader = cmd.ExecuteReader()

           If Reader.Read() Then
               user.formatVersion = Convert.ToByte(Reader(1))
               user.flag = Convert.ToByte(Reader(2))
               user.version = Convert.ToUInt16(Reader(3))
               user.fingerChecksum = Convert.ToUInt32(Reader(4))
               user.faceChecksum = Convert.ToUInt32(Reader(5))

               If Convert.ToBoolean(deviceInfo.cardSupported) Then
                   user.numCards = Convert.ToByte(Reader(6))
               Else
                   user.numCards = 0
               End If

               If Convert.ToBoolean(deviceInfo.fingerSupported) Then
                   user.numFingers = Convert.ToByte(Reader(7))
               Else
                   user.numFingers = 0
               End If

               If Convert.ToBoolean(deviceInfo.faceSupported) Then
                   user.numFaces = Convert.ToByte(Reader(8))
               Else
                   user.numFaces = 0
               End If

               Reader.Close()
               Return GetUserBlobEx(deviceInfo, user, userBlob)
           End If

           Reader.Close()
           Return False
       End If

       Return False

   End Function

   ''' <summary>
   ''' Builds a BS2UserBlobEx entirely from database rows: settings, name, photo, PIN hash, cards,
   ''' fingerprints, faces, jobs, phrase and access groups. Each optional part is cleared first and
   ''' filled only when the device supports it or the user's count is above 0.
   ''' </summary>
   Public Function GetUserBlobEx(ByRef deviceInfo As BS2SimpleDeviceInfo, ByRef targetUser As BS2User, ByRef userBlob As BS2UserBlobEx) As Boolean

       userBlob.user = targetUser

       ' Binding is positional, so each later query clears the parameters and rebinds the padded
       ' user ID before running.
       Dim cmd As New OleDbCommand("SELECT startTime, endTime, fingerAuthMode, cardAuthMode, idAuthMode, securityLevel FROM Data_Person_Fingerprint_BS2UserSetting WHERE userID = ?", DatabaseHelper.gDatabaseConnection)
       cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

       Dim Reader As OleDbDataReader = cmd.ExecuteReader()
       If Reader.Read Then
           userBlob.setting.startTime = Convert.ToUInt32(Reader(0))
           userBlob.setting.endTime = Convert.ToUInt32(Reader(1))
           userBlob.setting.fingerAuthMode = Convert.ToByte(Reader(2))
           userBlob.setting.cardAuthMode = Convert.ToByte(Reader(3))
           userBlob.setting.idAuthMode = Convert.ToByte(Reader(4))
           userBlob.setting.securityLevel = Convert.ToByte(Reader(5))
       End If
       Reader.Close()

       ' The name comes from the name table here, copied as UTF-8 into the zeroed 192-byte buffer.
       Array.Clear(userBlob.name, 0, 192)
       If Convert.ToBoolean(deviceInfo.userNameSupported) Then
           cmd.CommandText = "SELECT userName from Data_Person_Fingerprint_BS2UserName WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           If Reader.Read() Then
               Dim strDeviceID As Byte() = Encoding.UTF8.GetBytes(CStr(Reader(0)))
               Array.Copy(strDeviceID, 0, userBlob.name, 0, strDeviceID.Length)
           End If

           Reader.Close()
       End If

       userBlob.photo.size = 0
       Array.Clear(userBlob.photo.data, 0, 16384)
       If Convert.ToBoolean(deviceInfo.userPhotoSupported) Then
           cmd.CommandText = "SELECT size, data from Data_Person_Fingerprint_BS2UserPhoto WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           If Reader.Read() Then
               Dim size As UInt32, data As Byte()
               size = Convert.ToUInt32(Reader(0))
               data = Reader(1)
               userBlob.photo.size = size
               If size > 0 Then
                   Array.Copy(data, 0, userBlob.photo.data, 0, size)
               End If
           End If
           Reader.Close()
       End If

       Array.Clear(userBlob.pin, 0, 32)
       If Convert.ToBoolean(deviceInfo.pinSupported) Then
           ' The stored hash is copied back as-is; a hash longer than the 32-byte pin buffer makes
           ' Array.Copy throw.
           cmd.CommandText = "SELECT hash from Data_Person_Fingerprint_BS2PinCode WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           If Reader.Read() Then
               Dim hash As Byte()
               hash = Reader(0)
               Array.Copy(hash, 0, userBlob.pin, 0, hash.Length)
           End If
           Reader.Close()
       End If

       ' Unlike GetUserBlob, the cards come from the card table rows for this user.
       If targetUser.numCards > 0 Then
           cmd.CommandText = "SELECT type, size, data from Data_Person_Fingerprint_BS2CSNCard WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           userBlob.cardObjs = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BS2CSNCard)) * targetUser.numCards)
           Dim cardPtr As IntPtr = userBlob.cardObjs
           Do While Reader.Read()
               Dim type As Byte, size As Byte, data As Byte()
               type = Convert.ToByte(Reader(0))
               size = Convert.ToByte(Reader(1))
               data = Reader(2)
               ' Each card is written as type byte, size byte and 32 data bytes, a 34-byte stride;
               ' stored data shorter than 32 bytes makes Marshal.Copy throw.
               Marshal.WriteByte(cardPtr, type)
               cardPtr += 1
               Marshal.WriteByte(cardPtr, size)
               cardPtr += 1
               Marshal.Copy(data, 0, cardPtr, 32)
               cardPtr += 32
           Loop
           Reader.Close()
       Else
           userBlob.cardObjs = IntPtr.Zero
       End If

       If targetUser.numFingers > 0 Then
           cmd.CommandText = "SELECT fingerIndex, flag, data FROM Data_Person_Fingerprint_BS2Fingerprint WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           userBlob.fingerObjs = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BS2Fingerprint)) * targetUser.numFingers)
           Dim fingerPtr As IntPtr = userBlob.fingerObjs
           Do While Reader.Read()
               Dim index As Byte, flag As Byte, data As Byte()
               index = Convert.ToByte(Reader(0))
               flag = Convert.ToByte(Reader(1))
               data = Reader(2)

               Marshal.WriteByte(fingerPtr, index)
               fingerPtr = fingerPtr + 1
               Marshal.WriteByte(fingerPtr, flag)
               fingerPtr = fingerPtr + 3
               Marshal.Copy(data, 0, fingerPtr, 768)
               fingerPtr = fingerPtr + 768
           Loop
           Reader.Close()
       Else
           userBlob.fingerObjs = IntPtr.Zero
       End If

       If targetUser.numFaces > 0 Then
           cmd.CommandText = "SELECT faceIndex, numOfTemplate, flag, imageLen, imageData, templateData " & _
                             "FROM Data_Person_Fingerprint_BS2Face WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           userBlob.faceObjs = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(BS2Face)) * targetUser.numFaces)
           Dim facePtr As IntPtr = userBlob.faceObjs
           Do While Reader.Read()
               Dim index As Byte, numOfTemplate As Byte, flag As Byte, imageLen As UInt16, image As Byte(), templates As Byte()
               index = Convert.ToByte(Reader(0))
               numOfTemplate = Convert.ToByte(Reader(1))
               flag = Convert.ToByte(Reader(2))
               imageLen = Convert.ToUInt16(Reader(3))
               image = Reader(4)
               templates = Reader(5)

               Marshal.WriteByte(facePtr, index)
               facePtr += 1
               Marshal.WriteByte(facePtr, numOfTemplate)
               facePtr += 1
               Marshal.WriteByte(facePtr, flag)
               facePtr += 2
               Marshal.WriteInt16(facePtr, imageLen)
               facePtr += 4
               Marshal.Copy(image, 0, facePtr, 16384)
               facePtr += 16384
               Marshal.Copy(templates, 0, facePtr, 90240)
               facePtr += 90240
           Loop
           Reader.Close()
       Else
           userBlob.faceObjs = IntPtr.Zero
       End If

       ' numJobs is reset first, so a device without job codes gets an empty job list.
       userBlob.job.numJobs = 0
       If Convert.ToBoolean(deviceInfo.jobCodeSupported) Then
           cmd.CommandText = "SELECT code, label from Data_Person_Fingerprint_BS2Job WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           ' A Byte counter indexes the job slots and becomes numJobs once the loop ends.
           Dim count As Byte = 0
           Do While Reader.Read()
               userBlob.job.jobs(count).code = Convert.ToUInt32(Reader(0))

               ' Each 48-byte label is zeroed before the UTF-8 copy so shorter labels end in
               ' padding.
               Array.Clear(userBlob.job.jobs(count).label, 0, 48)
               Dim deviceID As Byte() = Encoding.UTF8.GetBytes(CStr(Reader(1)))
               Array.Copy(deviceID, 0, userBlob.job.jobs(count).label, 0, deviceID.Length)
               count += 1
           Loop
           Reader.Close()
           userBlob.job.numJobs = count
       End If

       ' The 128-byte phrase buffer is zeroed and then filled from the phrase table when the
       ' device supports phrases.
       Array.Clear(userBlob.phrase, 0, 128)
       If Convert.ToBoolean(deviceInfo.phraseCodeSupported) Then
           cmd.CommandText = "SELECT userPhrase from Data_Person_Fingerprint_BS2UserPhrase WHERE userID = ?"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

           Reader = cmd.ExecuteReader()
           If Reader.Read() Then
               Dim accessGroupID As Byte()
               accessGroupID = Encoding.UTF8.GetBytes(CStr(Reader(0)))
               Array.Copy(accessGroupID, 0, userBlob.phrase, 0, accessGroupID.Length)
           End If
           Reader.Close()

       End If

       Array.Clear(userBlob.accessGroupId, 0, 16)
       Dim count2 As Integer = 0

       ' Reads from UserAccessGroup, the table AddUserBlobEx writes, with the same 16-slot limit
       ' and indexing as GetUserBlob.
       cmd.CommandText = "SELECT accessGroupId from UserAccessGroup WHERE userID = ?"
       cmd.Parameters.Clear()
       cmd.Parameters.AddWithValue("@userIDParam", targetUser.userID)

       Reader = cmd.ExecuteReader()
       Do While Reader.Read()
           userBlob.accessGroupId(Math.Min(System.Threading.Interlocked.Increment(count2), (count2 - 1))) = Convert.ToUInt32(Reader(0))
           If count2 >= 16 Then
               Exit Do
           End If
       Loop
       Reader.Close()

       Return True
   End Function

   ''' <summary>
   ''' Returns one page of stored fingerprints in the given template format, each paired with its
   ''' user ID. limit and offset select the page. Returns True only when the page is not empty.
   ''' </summary>
   Public Function GetFingerprintList(ByVal templateFormat As BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum, _
                                      ByVal limit As Integer, ByVal offset As Integer, ByRef fingerprintList As List(Of KeyValuePair(Of String, BS2Fingerprint))) As Boolean

       ' The template format filter matches the value AddUserBlob and AddUserBlobEx store with
       ' each fingerprint row.
       Dim cmd As New OleDbCommand("SELECT userID, fingerIndex, flag, data FROM Data_Person_Fingerprint_BS2Fingerprint WHERE templateFormat = ? LIMIT ? OFFSET ?", DatabaseHelper.gDatabaseConnection)
       cmd.Parameters.AddWithValue("@templateFormatParam", templateFormat)
       cmd.Parameters.AddWithValue("@limitParam", limit)
       cmd.Parameters.AddWithValue("@offsetParam", offset)

       fingerprintList.Clear()

       ' One structure is reused, but each list entry gets its own values because data is replaced
       ' by the array the reader returns for each row.
       Dim fingerprint As BS2Fingerprint = BioStation2SDK_Util.AllocateStructure(Of BS2Fingerprint)()
       Dim Reader As OleDbDataReader = cmd.ExecuteReader()
       Do While Reader.Read()
           Dim userID As String = CStr(Reader(0))
           fingerprint.index = Convert.ToByte(Reader(1))
           fingerprint.flag = Convert.ToByte(Reader(2))
           fingerprint.data = Reader(3)
           fingerprintList.Add(New KeyValuePair(Of String, BS2Fingerprint)(userID, fingerprint))
       Loop
       Reader.Close()

       If fingerprintList.Count > 0 Then
           Return True
       End If

       Return False
   End Function

   ''' <summary>
   ''' Stores a BS2UserBlob and links it to paPersonID, writing each part to its own table inside
   ''' one transaction. Returns False and rolls back when any insert affects no rows. On an
   ''' exception it rolls back and rethrows. Nothing is kept unless every step succeeds.
   ''' </summary>
   Public Function AddUserBlob(paPersonID As String, ByRef userBlob As BS2UserBlob, ByVal templateFormat As BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum) As Boolean

       Dim cmd As OleDbCommand

       ' Begin Transaction
       Dim BS2_dbTrans As OleDbTransaction = DatabaseHelper.gDatabaseConnection.BeginTransaction()

       ' Add to User
       cmd = New OleDbCommand("INSERT INTO Data_Person_Fingerprint_BS2User (Id, PersonID, formatVersion, flag, version, fingerChecksum, faceChecksum) VALUES (?, ?, ?, ?, ?, ?, ?)", DatabaseHelper.gDatabaseConnection, BS2_dbTrans)
       ' Every command created from here on carries the transaction, and changing CommandText
       ' keeps it attached.
       Try
       ' The user ID is stored as the raw 32-byte array, the same padded key the read and delete
       ' methods match on.
       cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
       cmd.Parameters.AddWithValue("@PersonID", paPersonID)
       cmd.Parameters.AddWithValue("@formatVersionParam", userBlob.user.formatVersion)
       cmd.Parameters.AddWithValue("@flagParam", userBlob.user.flag)
       cmd.Parameters.AddWithValue("@versionParam", userBlob.user.version)
       cmd.Parameters.AddWithValue("@fingerChecksumParam", userBlob.user.fingerChecksum)
       cmd.Parameters.AddWithValue("@faceChecksumParam", userBlob.user.faceChecksum)
       If cmd.ExecuteNonQuery() < 1 Then
           BS2_dbTrans.Rollback()
           Return False
       End If

       ' Add to UserSetting
       cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2UserSetting (userID, startTime, endTime, fingerAuthMode, cardAuthMode, idAuthMode, securityLevel) VALUES (?, ?, ?, ?, ?, ?, ?)"
       cmd.Parameters.Clear()
       cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
       cmd.Parameters.AddWithValue("@startTimeParam", userBlob.setting.startTime)
       cmd.Parameters.AddWithValue("@endTimeParam", userBlob.setting.endTime)
       cmd.Parameters.AddWithValue("@fingerAuthModeParam", userBlob.setting.fingerAuthMode)
       cmd.Parameters.AddWithValue("@cardAuthModeParam", userBlob.setting.cardAuthMode)
       cmd.Parameters.AddWithValue("@idAuthModeParam", userBlob.setting.idAuthMode)
       cmd.Parameters.AddWithValue("@securityLevelParam", userBlob.setting.securityLevel)
       If cmd.ExecuteNonQuery() < 1 Then
           BS2_dbTrans.Rollback()
           Return False
       End If

       ' The whole 192-byte buffer is decoded, then trailing NULs are removed to test for an empty
       ' name. Example: "abc" followed by 189 zero bytes trims to length 3, while an all-zero
       ' buffer trims to length 0 and no row is written.
       Dim UnicodeName As String = System.Text.Encoding.UTF8.GetString(userBlob.name)
       Dim realNameString As String = UnicodeName.TrimEnd(CType(vbNullChar, Char()))
       Dim realLength As Integer = realNameString.Length

       ' Add to UserName
       If realLength > 0 Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2UserName (userID, userName) VALUES (?, ?)"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           ' The stored value is the full name buffer, padding included, not the trimmed string.
           cmd.Parameters.AddWithValue("@userNameParam", userBlob.name)
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       End If

       ' Add to UserPhoto
       If userBlob.photo.size > 0 Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2UserPhoto (userID, size, data) VALUES (?, ?, ?)"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           cmd.Parameters.AddWithValue("@sizeParam", userBlob.photo.size)
           ' The whole photo buffer is stored next to its size, so readers copy only the first
           ' size bytes.
           cmd.Parameters.AddWithValue("@dataParam", userBlob.photo.data)
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       End If

       ' Add to PinCode
       Dim isEmptyPin As Boolean = True
       ' The PIN counts as empty only when all 32 bytes are zero; the first non-zero byte ends the
       ' scan.
       For i As Integer = 0 To 31
           If userBlob.pin(i) <> 0 Then
               isEmptyPin = False
               Exit For
           End If
       Next
       If Not isEmptyPin Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2PinCode (userID, hash) VALUES (?, ?)"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           cmd.Parameters.AddWithValue("@hashParam", userBlob.pin)
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       End If

       ' Add to CSNCard
       If userBlob.user.numCards > 0 Then
           Dim cardStructSize As Integer = Marshal.SizeOf(GetType(BS2CSNCard))
           Dim objType As Type = GetType(BS2CSNCard)
           ' Cards are read from unmanaged memory, one BS2CSNCard per step of Marshal.SizeOf, so
           ' cardObjs must hold at least numCards records.
           Dim objPtr As IntPtr = userBlob.cardObjs
           Dim i As Byte, card As BS2CSNCard
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2CSNCard (userID, type, size, data) VALUES (?, ?,?, ?)"

           For i = 0 To userBlob.user.numCards - 1
               card = CType(Marshal.PtrToStructure(objPtr, objType), BS2CSNCard)
               cmd.Parameters.Clear()
               cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
               cmd.Parameters.AddWithValue("@typeParam", card.type)
               cmd.Parameters.AddWithValue("@sizeParam", card.size)
               cmd.Parameters.AddWithValue("@dataParam", card.data)
               If cmd.ExecuteNonQuery() < 1 Then
                   BS2_dbTrans.Rollback()
                   Return False
               End If
               objPtr += cardStructSize
           Next
       End If

       ' Add to Fingerprint
       If userBlob.user.numFingers > 0 Then
           Dim fingerStructSize As Integer = Marshal.SizeOf(GetType(BS2Fingerprint))
           Dim objType As Type = GetType(BS2Fingerprint)
           Dim objPtr As IntPtr = userBlob.fingerObjs
           Dim i As Byte, finger As BS2Fingerprint
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2Fingerprint (userID, fingerIndex, flag, data, templateFormat) VALUES (?, ?, ?, ?, ?)"

           For i = 0 To userBlob.user.numFingers - 1
               finger = CType(Marshal.PtrToStructure(objPtr, objType), BS2Fingerprint)
               cmd.Parameters.Clear()
               cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
               cmd.Parameters.AddWithValue("@fingerIndexParam", finger.index)
               cmd.Parameters.AddWithValue("@flagParam", finger.flag)
               cmd.Parameters.AddWithValue("@dataParam", finger.data)
               ' The caller's template format is stored with each fingerprint so
               ' GetFingerprintList can filter by it.
               cmd.Parameters.AddWithValue("@templateFormatParam", templateFormat)
               If cmd.ExecuteNonQuery() < 1 Then
                   BS2_dbTrans.Rollback()
                   Return False
               End If
               objPtr += fingerStructSize
           Next
       End If

       ' Add to Face
       If userBlob.user.numFaces > 0 Then
           Dim faceStructSize As Integer = Marshal.SizeOf(GetType(BS2Face))
           Dim objType As Type = GetType(BS2Face)
           ' faceObjs must point to numFaces contiguous BS2Face records laid out as Marshal.SizeOf
           ' reports.
           Dim objPtr As IntPtr = userBlob.faceObjs
           Dim i As Byte, face As BS2Face
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2Face (userID, faceIndex, numOfTemplate, flag, imageLen, imageData, templateData) VALUES (?, ?, ?, ?, ?, ?, ?)"

           For i = 0 To userBlob.user.numFaces - 1
               face = CType(Marshal.PtrToStructure(objPtr, objType), BS2Face)
               cmd.Parameters.Clear()
               cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
               cmd.Parameters.AddWithValue("@faceIndexParam", face.faceIndex)
               cmd.Parameters.AddWithValue("@numOfTemplateParam", face.numOfTemplate)
               cmd.Parameters.AddWithValue("@flagParam", face.flag)
               cmd.Parameters.AddWithValue("@imageLenParam", face.imageLen)
               cmd.Parameters.AddWithValue("@imageDataParam", face.imageData)
               cmd.Parameters.AddWithValue("@templatedataParam", face.templateData)
               If cmd.ExecuteNonQuery() < 1 Then
                   BS2_dbTrans.Rollback()
                   Return False
               End If
               objPtr += faceStructSize
           Next
       End If

       Catch
           ' Any exception undoes all inserts made so far before it propagates.
           BS2_dbTrans.Rollback()
           Throw
       End Try

       ' Commit runs only when every insert above affected at least one row.
       BS2_dbTrans.Commit()
       Return True
   End Function

   ''' <summary>
   ''' Same transactional store as AddUserBlob, without a person link, and it also writes jobs,
   ''' phrase and access groups. Any insert that affects no rows rolls back and returns False; an
   ''' exception rolls back and rethrows.
   ''' </summary>
   Public Function AddUserBlobEx(ByRef userBlob As BS2UserBlobEx, ByVal templateFormat As BioStation2SDK_Enum.BS2FingerprintTemplateFormatEnum) As Boolean

       Dim cmd As OleDbCommand

       ' Begin Transaction
       Dim BS2_dbTrans As OleDbTransaction = DatabaseHelper.gDatabaseConnection.BeginTransaction()

       ' Add to User
       cmd = New OleDbCommand("INSERT INTO Data_Person_Fingerprint_BS2User (Id, formatVersion, flag, version, fingerChecksum, faceChecksum) VALUES (@userIDParam, @formatVersionParam, @flagParam, @versionParam, @fingerChecksumParam, @faceChecksumParam)", DatabaseHelper.gDatabaseConnection, BS2_dbTrans)
       Try
       ' OLE DB binds these parameters in the order they are added, which matches the placeholder
       ' order in the SQL text.
       cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
       cmd.Parameters.AddWithValue("@formatVersionParam", userBlob.user.formatVersion)
       cmd.Parameters.AddWithValue("@flagParam", userBlob.user.flag)
       cmd.Parameters.AddWithValue("@versionParam", userBlob.user.version)
       cmd.Parameters.AddWithValue("@fingerChecksumParam", userBlob.user.fingerChecksum)
       cmd.Parameters.AddWithValue("@faceChecksumParam", userBlob.user.faceChecksum)
       If cmd.ExecuteNonQuery() < 1 Then
           BS2_dbTrans.Rollback()
           Return False
       End If

       ' Add to UserSetting
       cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2UserSetting (userID, startTime, endTime, fingerAuthMode, cardAuthMode, idAuthMode, securityLevel) VALUES (@userIDParam, @startTimeParam, @endTimeParam, @fingerAuthModeParam, @cardAuthModeParam, @idAuthModeParam, @securityLevelParam)"
       cmd.Parameters.Clear()
       cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
       cmd.Parameters.AddWithValue("@startTimeParam", userBlob.setting.startTime)
       cmd.Parameters.AddWithValue("@endTimeParam", userBlob.setting.endTime)
       cmd.Parameters.AddWithValue("@fingerAuthModeParam", userBlob.setting.fingerAuthMode)
       cmd.Parameters.AddWithValue("@cardAuthModeParam", userBlob.setting.cardAuthMode)
       cmd.Parameters.AddWithValue("@idAuthModeParam", userBlob.setting.idAuthMode)
       cmd.Parameters.AddWithValue("@securityLevelParam", userBlob.setting.securityLevel)
       If cmd.ExecuteNonQuery() < 1 Then
           BS2_dbTrans.Rollback()
           Return False
       End If

       Dim UnicodeName As String = System.Text.Encoding.UTF8.GetString(userBlob.name)
       Dim realNameString As String = UnicodeName.TrimEnd(CType(vbNullChar, Char()))
       Dim realLength As Integer = realNameString.Length

       ' Add to UserName
       If realLength > 0 Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2UserName (userID, userName) VALUES (@userIDParam, @userNameParam)"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           cmd.Parameters.AddWithValue("@userNameParam", userBlob.name)
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       End If

       ' Add to UserPhoto
       If userBlob.photo.size > 0 Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2UserPhoto (userID, size, data) VALUES (@userIDParam, @sizeParam, @dataParam)"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           cmd.Parameters.AddWithValue("@sizeParam", userBlob.photo.size)
           cmd.Parameters.AddWithValue("@dataParam", userBlob.photo.data)
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       End If

       ' Add to PinCode
       Dim isEmptyPin As Boolean = True
       For i As Integer = 0 To 31
           If userBlob.pin(i) <> 0 Then
               isEmptyPin = False
               Exit For
           End If
       Next
       If Not isEmptyPin Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2PinCode (userID, hash) VALUES (@userIDParam, @hashParam)"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           cmd.Parameters.AddWithValue("@hashParam", userBlob.pin)
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       End If

       ' Add to CSNCard
       If userBlob.user.numCards > 0 Then
           Dim cardStructSize As Integer = Marshal.SizeOf(GetType(BS2CSNCard))
           Dim objType As Type = GetType(BS2CSNCard)
           Dim objPtr As IntPtr = userBlob.cardObjs
           Dim i As Byte, card As BS2CSNCard
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2CSNCard (userID, type, size, data) VALUES (@userIDParam, @typeParam, @sizeParam, @dataParam)"

           For i = 0 To userBlob.user.numCards - 1
               card = CType(Marshal.PtrToStructure(objPtr, objType), BS2CSNCard)
               cmd.Parameters.Clear()
               cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
               cmd.Parameters.AddWithValue("@typeParam", card.type)
               cmd.Parameters.AddWithValue("@sizeParam", card.size)
               cmd.Parameters.AddWithValue("@dataParam", card.data)
               If cmd.ExecuteNonQuery() < 1 Then
                   BS2_dbTrans.Rollback()
                   Return False
               End If
               objPtr += cardStructSize
           Next
       End If

       ' Add to Fingerprint
       If userBlob.user.numFingers > 0 Then
           Dim fingerStructSize As Integer = Marshal.SizeOf(GetType(BS2Fingerprint))
           Dim objType As Type = GetType(BS2Fingerprint)
           Dim objPtr As IntPtr = userBlob.fingerObjs
           Dim i As Byte, finger As BS2Fingerprint
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2Fingerprint (userID, fingerIndex, flag, data, templateFormat) VALUES (@userIDParam, @fingerIndexParam, @flagParam, @dataParam, @templateFormatParam)"

           For i = 0 To userBlob.user.numFingers - 1
               finger = CType(Marshal.PtrToStructure(objPtr, objType), BS2Fingerprint)
               cmd.Parameters.Clear()
               cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
               cmd.Parameters.AddWithValue("@fingerIndexParam", finger.index)
               cmd.Parameters.AddWithValue("@flagParam", finger.flag)
               cmd.Parameters.AddWithValue("@dataParam", finger.data)
               cmd.Parameters.AddWithValue("@templateFormatParam", templateFormat)
               If cmd.ExecuteNonQuery() < 1 Then
                   BS2_dbTrans.Rollback()
                   Return False
               End If
               objPtr += fingerStructSize
           Next
       End If

       ' Add to Face
       If userBlob.user.numFaces > 0 Then
           Dim faceStructSize As Integer = Marshal.SizeOf(GetType(BS2Face))
           Dim objType As Type = GetType(BS2Face)
           Dim objPtr As IntPtr = userBlob.faceObjs
           Dim i As Byte, face As BS2Face
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2Face (userID, faceIndex, numOfTemplate, flag, imageLen, imageData, templateData) VALUES (@userIDParam, @faceIndexParam, @numOfTemplateParam, @flagParam, @imageLenParam, @imageDataParam, @templatedataParam)"

           For i = 0 To userBlob.user.numFaces - 1
               face = CType(Marshal.PtrToStructure(objPtr, objType), BS2Face)
               cmd.Parameters.Clear()
               cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
               cmd.Parameters.AddWithValue("@faceIndexParam", face.faceIndex)
               cmd.Parameters.AddWithValue("@numOfTemplateParam", face.numOfTemplate)
               cmd.Parameters.AddWithValue("@flagParam", face.flag)
               cmd.Parameters.AddWithValue("@imageLenParam", face.imageLen)
               cmd.Parameters.AddWithValue("@imageDataParam", face.imageData)
               cmd.Parameters.AddWithValue("@templatedataParam", face.templateData)
               If cmd.ExecuteNonQuery() < 1 Then
                   BS2_dbTrans.Rollback()
                   Return False
               End If
               objPtr += faceStructSize
           Next
       End If

       ' Add to Job
       If userBlob.job.numJobs > 0 Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2Job (userID, code, label) VALUES (@userIDParam, @codeParam, @labelParam)"
           Dim i As Integer
           ' Jobs are stored in order until numJobs is reached or a job with code 0 is found,
           ' whichever comes first.
           For i = 0 To userBlob.job.numJobs - 1
               If userBlob.job.jobs(i).code = 0 Then
                   Exit For
               End If
               cmd.Parameters.Clear()
               cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
               cmd.Parameters.AddWithValue("@codeParam", userBlob.job.jobs(i).code)
               cmd.Parameters.AddWithValue("@labelParam", userBlob.job.jobs(i).label)
               If cmd.ExecuteNonQuery() < 1 Then
                   BS2_dbTrans.Rollback()
                   Return False
               End If
           Next
       End If

       ' Add to UserPhrase
       Dim UnicodeStr As String = System.Text.Encoding.UTF8.GetString(userBlob.phrase)
       ' Trailing NULs are removed from the decoded 128-byte phrase; the raw buffer is stored only
       ' when some text remains.
       Dim realStr As String = UnicodeStr.TrimEnd(CType(vbNullChar, Char()))
       Dim realStrLen As Integer = realStr.Length

       If realStrLen > 0 Then
           cmd.CommandText = "INSERT INTO Data_Person_Fingerprint_BS2UserPhrase (userID, userPhrase) VALUES (@userIDParam, @userPhraseParam)"
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           cmd.Parameters.AddWithValue("@userPhraseParam", userBlob.phrase)
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       End If


       ' Add to UserAccessGroup
       cmd.CommandText = "INSERT INTO UserAccessGroup (userID, accessGroupId) VALUES (@userIDParam, @accessGroupIdParam)"
       Dim i2 As Integer
       ' Up to 16 group IDs are stored, stopping at the first 0, which GetUserBlobEx also leaves
       ' in unused slots.
       For i2 = 0 To 15
           If userBlob.accessGroupId(i2) = 0 Then
               Exit For
           End If
           cmd.Parameters.Clear()
           cmd.Parameters.AddWithValue("@userIDParam", userBlob.user.userID)
           cmd.Parameters.AddWithValue("@accessGroupIdParam", userBlob.accessGroupId(i2))
           If cmd.ExecuteNonQuery() < 1 Then
               BS2_dbTrans.Rollback()
               Return False
           End If
       Next

       Catch
           ' Rolls back everything written in this call before rethrowing.
           BS2_dbTrans.Rollback()
           Throw
       End Try

       ' The user, settings and every optional part become visible together only at this commit.
       BS2_dbTrans.Commit()
       Return True
   End Function

End Class
