' Links cardholder records in an OLE DB database to iris readers. It finds the enabled readers
' that a person's access rights cover, then works through them one at a time: connect, add the
' user and their iris data, disconnect. A matching pass removes the user from every enabled
' reader, and a batch pass runs registration for each person returned by mBatchCardHolderSQL on
' each reader. Helper routines move iris data between disk and memory: grayscale bytes to and from
' 8-bit indexed bitmaps, fixed-length reads of .dat files, saving iris codes as IrisCode\<device
' IP>\<user>_RE.dat or _LE.dat, and deleting a user's files. The routines share form-level state:
' m_UserID, m_PersonID, the m_User* fields, the IrisRecogDevice record refilled from each database
' row, and o_DeviceControl, which is checked for IsConnected = 1 after each connect and set to
' Nothing after each device.
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices.Marshal
Imports System.Security.Cryptography

Imports CyteTecon.GlobalVariables
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.LogFileService
Imports CyteTecon.CultureService
Imports DevExpress.Utils.Text
Imports ZenneVio.modStructure
Imports System.Threading.Thread
Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variable"

    ''' <summary>
    ''' Details of the user being enrolled. RegisterUser and EnrollUser pass these, together with
    ''' m_UserID, to AddIrisUser, and m_UserName also appears in the wait dialog captions.
    ''' </summary>
    Dim m_UserCardNumber As String
    Dim m_UserName As String
    Dim m_UserIrisCardID As String
    ''' <summary>
    ''' SetAllEnrollData runs this query once for each selected reader. Every row it returns must
    ''' have a PersonID column, because that value selects the Data_Person_Iris rows to register.
    ''' The caller must set it before starting a batch.
    ''' </summary>
    Public mBatchCardHolderSQL As String

    ''' <summary>
    ''' Caption and message text. msg0014 is shown when iris enrollment fails, msg9204 and msg9205
    ''' head the registration dialogs, msg9206 heads the removal dialog, and msg0901 with
    ''' itm9202/itm9203 forms the dialogs' second line.
    ''' </summary>
    Dim msg0014 As String
    Dim msg0901 As String
    Dim msg9204 As String
    Dim msg9205 As String
    Dim msg9206 As String
    Dim itm9202 As String
    Dim itm9203 As String

#End Region


#Region "Field"


#End Region

#Region "Function and Sub"

    ''' <summary>
    ''' Walks the connected device's transaction log. It gets the count, opens an enumeration with
    ''' GetTransactionsFirst, then calls GetTransactionsNext, adding each batch size to a running
    ''' total until the total reaches the count. Nothing read is kept; the Boolean only reports
    ''' whether the walk finished.
    ''' </summary>
    Private Function OnGetTransactionLogResult() As Boolean
        Dim TransFilterInfo As New iCAM70003SDKCLib.TRANSACTIONFILTERINFO()
        Dim ret, count, enumerated As Integer
        ret = 0
        Dim vHandle As Object = 0
        OnGetTransactionLogResult = False
        count = 0
        enumerated = 0
        ' The body runs only when a control exists and reports IsConnected = 1. Otherwise control
        ' falls through to the final Return True, so having no device counts as success.
        If Not (o_DeviceControl Is Nothing OrElse o_DeviceControl.IsConnected <> 1) Then
            ret = o_DeviceControl.GetTransactionsCount(TransFilterInfo, count)
            If ret <> 0 Then    ' the function didn't execute successfully
                ProcessError(ret)
                ' This error code is passed to ProcessError but still counts as success. Every
                ' other nonzero code returns False.
                If ret = 285212727 Then
                    Return True
                End If
                Return False
            Else        'The function is success.
                If count > 0 Then
                    ret = o_DeviceControl.GetTransactionsFirst(TransFilterInfo, vHandle, enumerated)
                    ' DoEvents lets the form repaint and handle input between the blocking device
                    ' calls.
                    System.Windows.Forms.Application.DoEvents()
                    If ret <> 0 OrElse vHandle Is Nothing Then     ' the function didn't execute successfully
                        ProcessError(ret)
                        ' After a failed first call, these two codes are reported but treated as
                        ' success, like the single code above.
                        If ret = 8 OrElse ret = 285212678 Then
                            Return True
                        End If
                        Return False
                    Else
                        ' i starts at the number of entries the first call enumerated, and each
                        ' Next call adds its own batch size. Example: count 10, first call 4, then
                        ' two Next calls of 3 each bring i to 10 and end the loop.
                        Dim i As Integer = enumerated
                        Dim enumerate As Integer
                        While i < count
                            ret = o_DeviceControl.GetTransactionsNext(vHandle, enumerate)
                            System.Windows.Forms.Application.DoEvents()
                            If ret <> 0 OrElse vHandle Is Nothing Then    ' the function didn't execute successfully
                                ProcessError(ret)
                                Return False
                            End If
                            i += enumerate
                        End While
                        If ret <> 0 Then   ' the function didn't execute successfully
                            ProcessError(ret)
                            Return False
                        End If
                        Return True
                    End If
                Else
                    ' A log with zero entries returns False, so callers cannot tell an empty log
                    ' from a failed call.
                    Return False    ' maybe the log data is empty
                End If
            End If
        End If
        Return True
    End Function

    Public Sub SaveDeviceDetailsToFile()
    End Sub

    ' description: This function is used to convert the byte array to bitmap
    '   parameters:  byte[] bmpBytes  :raw image data
    '                Size imageSize   :size of the image
    '   Returns   :  Bitmap           :Bitmap image
    Private Function ConvertByteArrayToBitmap(ByVal bmpBytes() As Byte, _
                                    ByVal imageSize As Size) As Bitmap
        ' initialize a bitmap as null
        Dim bitmapImage As Bitmap = Nothing
        Try

            ' GDI+ gives the new 8bpp bitmap a default palette, so the palette is replaced with a
            ' gray ramp below. The bytes copied in are then read as gray levels.
            bitmapImage = New Bitmap(imageSize.Width, imageSize.Height, PixelFormat.Format8bppIndexed)
            ' The bitmap returned from Bitmap constructor is empty. It needs to paint.
            ' This color table contains the grayscale palete.
            Dim grayscalePalette As ColorPalette = bitmapImage.Palette
            ' Palette entry n becomes RGB(n,n,n) for all 256 entries of an 8bpp palette, so byte 0
            ' shows black, 128 mid-gray and 255 white. The palette must be assigned back for the
            ' change to take effect.
            Dim index As Integer = 0
            While index < grayscalePalette.Entries.Length
                grayscalePalette.Entries(index) = Color.FromArgb(index, index, index)
                index = index + 1
            End While
            bitmapImage.Palette = grayscalePalette

            ' Marshal.Copy writes bmpBytes.Length bytes straight to Scan0. The input must
            ' therefore already use the bitmap's stride, which pads each row to a multiple of 4
            ' bytes (a 250-pixel-wide row takes 252 bytes), and must not be longer than Stride ×
            ' Height.
            Dim bitmapData As BitmapData = bitmapImage.LockBits(New Rectangle(New Point, bitmapImage.Size), ImageLockMode.WriteOnly, PixelFormat.Format8bppIndexed)
            ' Copy the dib data to the bitmapdata
            Marshal.Copy(bmpBytes, 0, bitmapData.Scan0, bmpBytes.Length)
            ' Unlock the pixels
            bitmapImage.UnlockBits(bitmapData)
        Catch ex As Exception
            ' Any failure shows the message and returns Nothing instead of a bitmap, so callers
            ' must check for Nothing.
            MessageBox.Show(ex.Message, "iCAM7000-3 SDK")
            Return Nothing
        End Try
        ' Return the retrieve Bitmap
        Return bitmapImage
    End Function

    ' description: This function is used to write the byte array to the file
    '
    '   parameters:  string appPath   :file path
    '                byte[] bytes     :byte array
    '   Returns   :  none
    Private Sub WriteByteArrayToFile(ByVal strAppPath As String, ByVal bytes() As Byte)
        Try
            ' Nothing is written for an empty path or Nothing data. File.WriteAllBytes creates or
            ' replaces the whole file. Errors only appear in a message box, so callers find out
            ' about a failure by checking the file afterwards, as CheckDirectoryExists does.
            If strAppPath <> "" AndAlso Not IsNothing(bytes) Then
                File.WriteAllBytes(strAppPath, bytes)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "iCAM7000-3 SDK")
        End Try
    End Sub
    ' description: This function is used to delete iris files from the user folder
    '
    '   parameters:  string strFilePath   :file path
    '   Returns   :  none
    Private Sub DeleteIrisFiles(ByVal strFilePath As String)

        ' Deletes every file in the folder whose name contains m_UserID anywhere, so the match is
        ' by substring: an ID of 12 also matches 112_RE.dat.
        If Not String.IsNullOrEmpty(strFilePath) Then
            ' Create a DirectoryInfo of the User folder
            Dim irisFolder As DirectoryInfo = New DirectoryInfo(strFilePath)
            If irisFolder.Exists Then
                ' Get files from the irisFolder and delete them
                Dim eachFile As FileInfo
                For Each eachFile In irisFolder.GetFiles()
                    If eachFile.Name.Contains(m_UserID) Then
                        ' Delete the files only if it exists
                        If File.Exists(eachFile.FullName) AndAlso Not String.IsNullOrEmpty(eachFile.FullName) Then
                            File.Delete(eachFile.FullName)
                        End If
                    End If
                Next

                ' Delete the folder if it is empty
                If irisFolder.GetFiles().Length = 0 Then
                    ' DirectoryInfo.Delete without the recursive flag only succeeds on an empty
                    ' folder, which is why the file count is checked first.
                    irisFolder.Delete()
                ElseIf irisFolder.GetFiles().Length = 1 AndAlso irisFolder.GetFiles()(0).Name = "Thumbs.db" Then
                    ' A folder holding only Thumbs.db is treated as empty. That file is deleted
                    ' first so the non-recursive folder delete can succeed.
                    File.Delete(irisFolder.GetFiles()(0).FullName)
                    irisFolder.Delete()
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Creates the dialog for picking one or more .dat files. It must run before CheckIrisFolder,
    ''' which sets InitialDirectory on this same object.
    ''' </summary>
    Private Sub InitializeOpenFileDialog()
        m_OpenDialog = New OpenFileDialog
        m_OpenDialog.Filter = "dat files (*.dat)|*.dat"
        m_OpenDialog.Title = "Select a dat file"            ' set the Title of the dialog
        m_OpenDialog.Multiselect = True
    End Sub

    ''' <summary>
    ''' Only StartupPath\strIrisFolder is tested. The start folder is then set one level deeper, to
    ''' the device's IP subfolder, whether or not that subfolder exists. Returns 0 on success and -1
    ''' after showing a message.
    ''' </summary>
    Private Function CheckIrisFolder(ByVal strIrisFolder As String, ByVal strDeviceIP As String) As Integer
        If Directory.Exists(Application.StartupPath & "\" & strIrisFolder) Then
            m_OpenDialog.InitialDirectory = Application.StartupPath & "\" & strIrisFolder & "\" & strDeviceIP
        Else
            MessageBox.Show(Me, strIrisFolder & " Does Not Exist.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return -1
        End If
        Return 0
    End Function

    ' description: This function is used to read a binary data and save it in a byte array
    '
    '   parameters:  string strFileName   :path of user input
    '   Returns   :  byte[] FileContents  :byte array with binary data
    Private Shared Function ReadBinaryData(ByVal strFileName As String) As Byte()

        ' Returns exactly the first 512 bytes of the file. A 600-byte file yields bytes 0 to 511
        ' and the rest is ignored.
        Dim FileContents() As Byte
        Try
            Using theFile As FileStream = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
            ' A file shorter than 512 bytes returns Nothing with no message, the same result as an
            ' open or read error, which does show a message box.
            If theFile.Length < 512 Then
                Return Nothing
            End If
            FileContents = New Byte((512) - 1) {}
            theFile.Read(FileContents, 0, FileContents.Length)
            theFile.Close()
            Return FileContents
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ' description: This function is used to get the Iris Image Format from user specified file path
    '
    '   parameters:  string strFilePath   :file path
    '   Returns   :  string               :image format
    Private Function GetIrisImageFormat(ByVal strFilePath As String) As String
        ' Keeps the text after the last backslash, then the part from the last dot onwards.
        ' C:\a\eye.bmp gives .bmp with the dot. A path without a backslash gives an empty string,
        ' and C:\a\eye (no dot) gives \eye, backslash included.
        Dim strImageFormat As String = String.Empty
        Dim index As Integer = 0

        'check whether the file path is empty
        If Not String.IsNullOrEmpty(strFilePath) Then

            ' get the index of the last occurrence of the character
            index = strFilePath.LastIndexOf("\")
            If (index <> -1) Then

                strImageFormat = strFilePath.Substring(index, strFilePath.Length - index)

                If (strImageFormat <> String.Empty) Then
                    index = strImageFormat.LastIndexOf(".")
                    If (index <> -1) Then
                        ' truncate the string after the '.'
                        strImageFormat = strImageFormat.Substring(index, strImageFormat.Length - index)
                    End If
                End If
            End If
        End If
        Return strImageFormat
    End Function

    ' description: This function is used to convert the Bitmap to byte array
    '
    '   parameters:  Bitmap bitmap        :Bitmap image
    '                string strFilePath   :file path of the image
    '   Returns   :  byte[]               :raw image data
    Private Function ConvertBitmapToRawImage(ByVal bitmap As Bitmap, ByVal strFilePath As String) As Byte()
        ' The bitmap argument is replaced at once by one loaded from strFilePath, so only the file
        ' decides the result.
        bitmap = New Bitmap(strFilePath)
        Dim bmData As BitmapData = Nothing
        Dim rawimage() As Byte = Nothing
        Try

            ' Locks the pixels as 8-bit indexed. The copy size is Height × Stride, so row padding
            ' is included: a 250×100 image has a stride of 252 and yields 25,200 bytes.
            bmData = bitmap.LockBits(New Rectangle(New Point, bitmap.Size), ImageLockMode.ReadOnly, PixelFormat.Format8bppIndexed)
            Dim Size_Image As Integer = bmData.Height * bmData.Stride
            rawimage = New Byte((Size_Image) - 1) {}

            ' Copy the bitmap data to the rawimage byte array
            Marshal.Copy(bmData.Scan0, rawimage, 0, Size_Image)
        Finally
            ' UnlockBits runs only if LockBits succeeded. The bitmap is disposed in every case,
            ' which releases the file lock that a Bitmap loaded from a path holds.
            If bmData IsNot Nothing Then
                bitmap.UnlockBits(bmData)
            End If
            bitmap.Dispose()
        End Try

        Return rawimage
    End Function

    ''' <summary>
    ''' Same as ReadBinaryData but with a length chosen by the caller. A file shorter than iLength
    ''' returns Nothing, and a longer one is cut to its first iLength bytes.
    ''' </summary>
    Private Shared Function ReadIrisImageBinaryData(ByVal strFileName As String, ByVal iLength As Integer) As Byte()
        Dim FileContents() As Byte
        Try
            Using theFile As FileStream = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
            If theFile.Length < iLength Then
                Return Nothing
            End If
            FileContents = New Byte((iLength) - 1) {}
            theFile.Read(FileContents, 0, FileContents.Length)
            theFile.Close()
            Return FileContents
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves the iris code from IrisInfo under IrisCode\&lt;IP from
    ''' IrisRecogDevice&gt;\&lt;m_UserID&gt;_RE.dat or _LE.dat. The device folder is created if
    ''' needed, and the user is asked before an existing file is replaced.
    ''' </summary>
    Private Sub CheckDirectoryExists(ByVal IrisInfo As iCAM70003SDKCLib.IRISINFO)
        Dim userFolder As String = String.Empty
        Dim strIrisImagePath As String = String.Empty
        Dim imageData() As Byte
        Dim result As DialogResult
        Dim strEyeType As String = String.Empty

        imageData = Nothing
        Try


            ' The path uses whatever IrisIPAddress IrisRecogDevice currently holds, so that field
            ' must describe the device the IrisInfo came from.
            strIrisImagePath = Application.StartupPath & "\IrisCode\" & IrisRecogDevice.IrisIPAddress
            If Not Directory.Exists(strIrisImagePath) Then
                Directory.CreateDirectory(strIrisImagePath)
            End If

            'Get the eye type
            If IrisInfo.LeftRight = iCAM70003SDKCLib.EEyeType.RightEye Then ' right eye
                userFolder = strIrisImagePath & "\" & m_UserID & "_RE.dat"
                imageData = IrisInfo.IrisCode
                ' GetEyeType gives the label used in the messages below. An empty label ends the
                ' method without saving anything.
                strEyeType = GetEyeType(userFolder)
                If String.IsNullOrEmpty(strEyeType) Then
                    Exit Sub
                End If

            ElseIf IrisInfo.LeftRight = iCAM70003SDKCLib.EEyeType.LeftEye Then 'left eye
                userFolder = strIrisImagePath & "\" & m_UserID & "_LE.dat"
                imageData = IrisInfo.IrisCode
                strEyeType = GetEyeType(userFolder)
                If String.IsNullOrEmpty(strEyeType) Then
                    Exit Sub
                End If
            End If

            ' If LeftRight is neither eye, userFolder stays empty, File.Exists returns False and
            ' WriteByteArrayToFile skips the empty path. Nothing is written and no message
            ' appears.
            If File.Exists(userFolder) Then
                result = MessageBox.Show(Me, "Iris Code Already Exist for " & strEyeType & ". Do you want to Overwrite it ?", "iCAM7000-3 SDK", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = System.Windows.Forms.DialogResult.Yes Then
                    ' Overwrites are not confirmed afterwards; only the new-file branch shows a
                    ' success message.
                    WriteByteArrayToFile(userFolder, imageData)
                End If
            Else
                WriteByteArrayToFile(userFolder, imageData)
                ' WriteByteArrayToFile reports its own errors and returns normally, so success is
                ' judged by whether the file now exists.
                If File.Exists(userFolder) Then
                    MessageBox.Show(Me, "IrisCode Saved Successfully for " & strEyeType, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Adds m_UserID to each enabled iris reader linked to any of the cardholder's ten access
    ''' rights, or only to the reader named paIrisDevice when it is not itmAll, then sends the iris
    ''' data. Returns True if at least one reader accepted both the user and the iris; failures on
    ''' the other readers do not change that.
    ''' </summary>
    Public Function RegisterUser(ByVal paIrisDevice As String) As Boolean
        Dim varStrSQL As String = ""
        Dim irisData As OleDbDataReader
        Dim varDeviceCount As Integer = 0
        Dim varIncrement As Integer = 0
        Dim varStatus As Boolean = True
        Dim varReturnEnroll As Boolean
        Dim varAccessRightID1, varAccessRightID2, varAccessRightID3, varAccessRightID4, varAccessRightID5 As String
        Dim varAccessRightID6, varAccessRightID7, varAccessRightID8, varAccessRightID9, varAccessRightID10 As String

        Cursor.Current = Cursors.WaitCursor

        varReturnEnroll = False
        Using varLoadingProcess As New DevExpress.Utils.WaitDialogForm(msg9204 & " - " & m_PersonID & " - " & m_UserName & " - " & paIrisDevice, _
                                                   msg0901 & " - " & itm9202 & "/" & itm9203, _
                                                   New System.Drawing.Size(1200, 80))
            ' Closes every device session first, so the loop below starts with no open
            ' connections.
            DisconnectAllIrisDevice()

            ' Ten separate lookups read IDAccessRightID1 to IDAccessRightID10 from the
            ' Data_Person_Cardholder row that matches m_PersonID and m_UserID. Single quotes are
            ' doubled so each value stays inside its N'...' literal.
            varAccessRightID1 = getFieldValueWhere("IDAccessRightID1", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID2 = getFieldValueWhere("IDAccessRightID2", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID3 = getFieldValueWhere("IDAccessRightID3", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID4 = getFieldValueWhere("IDAccessRightID4", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID5 = getFieldValueWhere("IDAccessRightID5", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID6 = getFieldValueWhere("IDAccessRightID6", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID7 = getFieldValueWhere("IDAccessRightID7", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID8 = getFieldValueWhere("IDAccessRightID8", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID9 = getFieldValueWhere("IDAccessRightID9", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")
            varAccessRightID10 = getFieldValueWhere("IDAccessRightID10", "Data_Person_Cardholder", "PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'")

            '6) Check Reader Device has Access Right
            varStrSQL = "SELECT        COUNT(System_Device_Reader_Iris.IrisIP) AS DeviceCount"
            ' This first query counts the matching rows only to show the "(n/total)" progress in
            ' the caption. If it fails, the total shows as 0 but registration still goes ahead.
            varStrSQL = varStrSQL & " FROM"
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris INNER JOIN"
            varStrSQL = varStrSQL & "     Data_AccessRight_Detail ON System_Device_Reader_Iris.SystemWorkID = Data_AccessRight_Detail.SystemWorkID AND "
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris.DeviceID = Data_AccessRight_Detail.DeviceID AND "
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris.ReaderID = Data_AccessRight_Detail.ReaderID"
            varStrSQL = varStrSQL & " WHERE "
            varStrSQL = varStrSQL & "     ReaderEnable = N'1'"
            varStrSQL = varStrSQL & "     AND (AccessRightID = N'" & Replace(varAccessRightID1, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID2, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID3, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID4, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID5, "'", "''") & _
                                                       "' OR "
            varStrSQL = varStrSQL & "                 AccessRightID = N'" & Replace(varAccessRightID6, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID7, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID8, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID9, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID10, "'", "''") & "')"
            ' Unused access-right slots give empty strings, which would match rows whose
            ' AccessRightID is empty. This clause keeps such rows out.
            varStrSQL = varStrSQL & "     AND  AccessRightID <> N''"
            If paIrisDevice <> itmAll Then
                varStrSQL = varStrSQL & " AND ReaderName = N'" & Replace(paIrisDevice, "'", "''") & "'"
            End If
            Try
                irisData = cmdExcuteReader(varStrSQL)
                While irisData.Read
                    ' The count comes back as text and is converted to Integer when assigned.
                    varDeviceCount = irisData.Item("DeviceCount").ToString
                End While
                irisData.Close()
            Catch ex As Exception
                varDeviceCount = 0
            End Try
            irisData = Nothing
            ' Same join and filter as the count query, now returning the connection fields. A
            ' reader linked through two of the person's access rights appears once per right, and
            ' so is processed once per row.
            varStrSQL = "SELECT        Data_AccessRight_Detail.AccessRightID, System_Device_Reader_Iris.SystemWorkID, System_Device_Reader_Iris.DeviceID, "
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris.ReaderID, System_Device_Reader_Iris.ReaderEnable, System_Device_Reader_Iris.ReaderName,"
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris.IrisModel, System_Device_Reader_Iris.IrisIP, System_Device_Reader_Iris.IrisSecurityID,"
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris.IrisUserID, System_Device_Reader_Iris.IrisPassword"
            varStrSQL = varStrSQL & " FROM"
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris INNER JOIN"
            varStrSQL = varStrSQL & "     Data_AccessRight_Detail ON System_Device_Reader_Iris.SystemWorkID = Data_AccessRight_Detail.SystemWorkID AND "
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris.DeviceID = Data_AccessRight_Detail.DeviceID AND "
            varStrSQL = varStrSQL & "     System_Device_Reader_Iris.ReaderID = Data_AccessRight_Detail.ReaderID"
            varStrSQL = varStrSQL & " WHERE "
            varStrSQL = varStrSQL & "     ReaderEnable = N'1' AND (AccessRightID = N'" & Replace(varAccessRightID1, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID2, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID3, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID4, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID5, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID6, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID7, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID8, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID9, "'", "''") & _
                                                       "' OR AccessRightID = N'" & Replace(varAccessRightID10, "'", "''") & "')"
            varStrSQL = varStrSQL & "     AND  AccessRightID <> N''"
            If paIrisDevice <> itmAll Then
                varStrSQL = varStrSQL & " AND ReaderName = N'" & Replace(paIrisDevice, "'", "''") & "'"
            End If
            varStrSQL = varStrSQL & " ORDER BY IrisIP ASC"

            irisData = cmdExcuteReader(varStrSQL)
            While irisData.Read
                ' Each row overwrites the shared IrisRecogDevice fields. The connect call below
                ' and any later CheckDirectoryExists path read these fields.
                IrisRecogDevice.IrisSystemWorkID = irisData.Item("SystemWorkID").ToString
                IrisRecogDevice.IrisDeviceID = irisData.Item("DeviceID").ToString
                IrisRecogDevice.IrisReaderID = irisData.Item("ReaderID").ToString
                IrisRecogDevice.IrisDeviceName = irisData.Item("ReaderName").ToString
                IrisRecogDevice.IrisDeviceType = irisData.Item("IrisModel").ToString
                IrisRecogDevice.IrisIPAddress = irisData.Item("IrisIP").ToString
                IrisRecogDevice.IrisSecurityID = irisData.Item("IrisSecurityID").ToString
                IrisRecogDevice.IrisUserID = irisData.Item("IrisUserID").ToString
                IrisRecogDevice.IrisPassword = irisData.Item("IrisPassword").ToString

                varIncrement = varIncrement + 1
                ' Example caption with three matching rows: "(2/3) " followed by msg9205, the
                ' person ID, the user name and the current reader name.
                varLoadingProcess.Caption = "(" & varIncrement & "/" & varDeviceCount & ") " & msg9205 & " - " & m_PersonID & " - " & m_UserName & " - " & IrisRecogDevice.IrisDeviceName
                System.Windows.Forms.Application.DoEvents()

                ' Connect device 
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)
                ' Work is done only when the connect left IsConnected = 1. AddIrisToDevice runs
                ' only after AddIrisUser succeeds, and varReturnEnroll, once True, stays True for
                ' the rest of the rows.
                If o_DeviceControl.IsConnected = 1 Then
                    varStatus = AddIrisUser(Nothing, m_UserID, m_UserName, m_UserCardNumber, m_UserIrisCardID)
                    If varStatus Then
                        varStatus = AddIrisToDevice(m_UserID)
                    End If
                    If varStatus Then
                        varReturnEnroll = True
                    End If
                End If

                DisconnectAllIrisDevice()
                ' Clearing the control after each row means the next row's IsConnected check sees
                ' only that row's connection.
                o_DeviceControl = Nothing
            End While
            irisData.Close()
            Cursor.Current = Cursors.Default
        End Using
        Return varReturnEnroll
    End Function

    ''' <summary>
    ''' Removes m_UserID from every enabled reader, whatever the cardholder's access rights. Returns
    ''' True if the delete succeeded on at least one reader.
    ''' </summary>
    Public Function UnregisterUser() As Boolean
        Dim varStrSQL As String
        Dim varDeviceCount As Integer = 0
        Dim varIncrement As Integer = 0
        Dim varStatus As Boolean
        Dim varReturnEnroll As Boolean
        Dim irisData As OleDbDataReader

        Cursor.Current = Cursors.WaitCursor

        varReturnEnroll = False
        Using varLoadingProcess As New DevExpress.Utils.WaitDialogForm(msg9206, _
                                                   msg0901 & " - " & itm9202 & "/" & itm9203, _
                                                   New System.Drawing.Size(1200, 80))
            ' get all IP device 
            DisconnectAllIrisDevice()

            ' Counts enabled readers only for the "(n/total)" caption. If the query fails, the
            ' total shows as 0.
            varStrSQL = "SELECT COUNT(IrisIP) AS DeviceCount  FROM System_Device_Reader_Iris"
            varStrSQL = varStrSQL & " WHERE ReaderEnable = N'1'"

            Try
                irisData = cmdExcuteReader(varStrSQL)
                If Not irisData Is Nothing Then
                    While irisData.Read
                        varDeviceCount = irisData.Item("DeviceCount").ToString
                    End While
                    irisData.Close()
                End If
            Catch ex As Exception
                varDeviceCount = 0
            End Try
            irisData = Nothing
            ' Takes all columns of the enabled readers, ordered by IP, so each device is visited
            ' once in a stable order.
            varStrSQL = "SELECT *  FROM System_Device_Reader_Iris"
            varStrSQL = varStrSQL & " WHERE ReaderEnable = N'1' ORDER BY IrisIP"

            irisData = cmdExcuteReader(varStrSQL)
            If Not irisData Is Nothing Then
                While irisData.Read
                    IrisRecogDevice.IrisSystemWorkID = irisData.Item("SystemWorkID").ToString
                    IrisRecogDevice.IrisDeviceID = irisData.Item("DeviceID").ToString
                    IrisRecogDevice.IrisReaderID = irisData.Item("ReaderID").ToString
                    IrisRecogDevice.IrisDeviceName = irisData.Item("ReaderName").ToString
                    IrisRecogDevice.IrisDeviceType = irisData.Item("IrisModel").ToString
                    IrisRecogDevice.IrisIPAddress = irisData.Item("IrisIP").ToString
                    IrisRecogDevice.IrisSecurityID = irisData.Item("IrisSecurityID").ToString
                    IrisRecogDevice.IrisUserID = irisData.Item("IrisUserID").ToString
                    IrisRecogDevice.IrisPassword = irisData.Item("IrisPassword").ToString

                    varIncrement = varIncrement + 1
                    varLoadingProcess.Caption = "(" & varIncrement & "/" & varDeviceCount & ")  " & msg9206 & " - " & m_PersonID & " - " & m_UserName & " - " & IrisRecogDevice.IrisDeviceName
                    System.Windows.Forms.Application.DoEvents()

                    ' Connect that Device
                    DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                    ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)

                    ' DeleteIrisUser is called only on a reader that is connected. A reader that
                    ' cannot be reached is skipped silently.
                    If o_DeviceControl.IsConnected = 1 Then
                        varStatus = DeleteIrisUser(Nothing, m_UserID)
                        If varStatus Then
                            varReturnEnroll = True
                        End If
                    End If

                    ' Disconnect the device 
                    DisconnectAllIrisDevice()
                    o_DeviceControl = Nothing
                End While
                irisData.Close()
            End If

            ' Disconnect the device 
            DisconnectAllIrisDevice()
            Cursor.Current = Cursors.Arrow
        End Using
        Return varReturnEnroll
    End Function

    ''' <summary>
    ''' Enrolls the current user on the reader chosen in cbeIrisDevice: SetIrisDevice fills
    ''' IrisRecogDevice for that name, then the code reconnects, adds the user and starts iris
    ''' enrollment with EnrollIris.
    ''' </summary>
    Private Sub EnrollUser()

        SetIrisDevice(cbeIrisDevice.Text)

        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)

        If o_DeviceControl.IsConnected = 1 Then
            Dim varStatus As Boolean = AddIrisUser(Nothing, m_UserID, m_UserName, m_UserCardNumber, m_UserIrisCardID)
            If varStatus Then
                varStatus = EnrollIris(65)
                If varStatus Then

                Else
                    ' msg0014 appears only when EnrollIris fails. A failed connect or AddIrisUser
                    ' ends the method without any message.
                    MsgBox(msg0014, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each enabled reader (all of them, or the one named paDevice), runs mBatchCardHolderSQL,
    ''' then for each person found reads their Data_Person_Iris rows and calls RegisterUser for that
    ''' reader. Returns False if any RegisterUser call returned False.
    ''' </summary>
    Public Function SetAllEnrollData(ByVal paDevice As String) As Boolean
        Dim varStrSQL As String = ""
        Dim varStatus1, varStatus2 As Boolean
        Dim varReturn As Boolean
        Dim irisData, personData, irisAllData As OleDbDataReader
        Dim rtnIrisPersonID, rtnIrisUserID, rtnIrisUserName, rtnIrisDeviceNAme As String

        Cursor.Current = Cursors.WaitCursor

        varStatus1 = True
        varStatus2 = True
        varReturn = True

        Using varLoadingProcess As New DevExpress.Utils.WaitDialogForm(msg9204, _
                                                   msg0901 & " - " & itm9202 & "/" & itm9203, _
                                                   New System.Drawing.Size(1200, 80))
            If paDevice = itmAll Then
                varStrSQL = "SELECT * FROM System_Device_Reader_Iris"
                varStrSQL = varStrSQL & " WHERE ReaderEnable = N'1'"
                varStrSQL = varStrSQL & " ORDER BY IrisIP ASC"
            Else
                varStrSQL = "SELECT * FROM System_Device_Reader_Iris"
                varStrSQL = varStrSQL & " WHERE ReaderEnable = N'1' AND ReaderName = N'" & Replace(paDevice, "'", "''") & "'"
            End If

            Dim varLoopIncrement As Integer = 0
            Dim rtnName As String
            irisAllData = cmdExcuteReader(varStrSQL)
            ' Three readers stay open at once here: readers, then persons inside each reader, then
            ' iris rows inside each person. The inner two are closed at the end of each pass.
            While irisAllData.Read
                rtnIrisDeviceNAme = irisAllData.Item("ReaderName").ToString
                personData = cmdExcuteReader(mBatchCardHolderSQL)
                While personData.Read
                    rtnIrisPersonID = personData.Item("PersonID").ToString

                    varStrSQL = "SELECT * FROM Data_Person_Iris"
                    varStrSQL = varStrSQL & " WHERE PersonID = N'" & Replace(rtnIrisPersonID, "'", "''") & "'"

                    irisData = cmdExcuteReader(varStrSQL)
                    While irisData.Read
                        ' The Data_Person_Iris PersonID is passed to SetIrisUserData as the user
                        ' ID and IDRF as the second argument. PersonLastName from Data_Person is
                        ' the third, and also appears in the caption.
                        rtnIrisUserID = irisData.Item("PersonID").ToString
                        rtnIrisUserName = irisData.Item("IDRF").ToString

                        rtnName = getFieldValue("PersonLastName", "Data_Person", "PersonID", rtnIrisUserID)

                        ' The counter runs across all readers and persons without resetting. With
                        ' two readers and three iris rows each, the caption ends at (6).
                        varLoopIncrement = varLoopIncrement + 1
                        varLoadingProcess.Caption = msg9204 & " - " & rtnIrisUserID & " - " & rtnName & " - " & rtnIrisDeviceNAme & " (" & varLoopIncrement & ")"

                        ' Set data of User
                        SetIrisUserData(rtnIrisUserID, rtnIrisUserName, rtnName)

                        ' RegisterUser builds its queries from m_PersonID and m_UserID, so these
                        ' must already describe this row. It also checks the person's access
                        ' rights for this reader, so a person with no right there adds nothing,
                        ' gets False, and the batch result becomes False.
                        varStatus2 = RegisterUser(rtnIrisDeviceNAme)

                        If varStatus2 = False Then
                            varStatus1 = False
                        End If
                        System.Windows.Forms.Application.DoEvents()

                    End While
                    irisData.Close()
                End While
                personData.Close()
            End While
            irisAllData.Close()

            ' RegisterUser already disconnects after each device. This final disconnect and reset
            ' leave no session or control behind once the batch ends.
            DisconnectAllIrisDevice()
            o_DeviceControl = Nothing
            Cursor.Current = Cursors.Default
        End Using
        Return varStatus1
    End Function


#End Region

End Class
