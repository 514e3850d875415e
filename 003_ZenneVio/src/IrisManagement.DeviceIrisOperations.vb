' Moves iris templates between the person database, local .dat files and an iris recognition
' device, with all device work going through o_DeviceControl and every non-zero device code
' reported through ProcessError. Stored codes are read from Data_Person_Iris and decoded into
' 512-byte arrays before they are added. File-based codes replace a user's enrolled irises, live
' enrollment is started from the form's eye and option controls, and there are also delete, cancel
' and clock-setting steps. Adds and updates first run a duplicate check, and they continue only
' when that check returns 0 or 57. The methods share m_UserID, the IrisRecogDevice settings and
' the m_strIrisCodePath, m_strIrisImagePath and m_iIrisType fields.
Imports iCAM70003SDKCLib
Imports CyteTecon.DatabaseHelper
Imports ZenneVio.Option3SDK_CSharp

Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Global Structure and Variable"

    ''' <summary>
    ''' Dialog set up by InitializeOpenFileDialog and read by UpdateIris. UpdateIris uses FileNames
    ''' when both eyes are chosen and FileName when one eye is chosen.
    ''' </summary>
    Dim m_OpenDialog As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Used with m_UserID as the key for finding this person's stored eye codes in
    ''' Data_Person_Iris.
    ''' </summary>
    Dim m_PersonID As String

#End Region

#Region "Functions of Iris Management"

    ''' <summary>
    ''' Sends the eye codes stored in the database to the device under paUserID. It returns True
    ''' when there is nothing stored or the add succeeds. It returns False when validation, the
    ''' duplicate check or the add fails, or when the stored eye flag is not 1, 2 or 3.
    ''' </summary>
    Private Function AddIrisToDevice(ByVal paUserID As String) As Boolean
        Dim mlReturnCode As Integer = 0
        Dim iLeftExists As Integer
        Dim iRightExists As Integer
        Dim outEyeType As EEyeType
        Dim inEyeType As EEyeType
        Dim inQuality As Single
        Dim outQuality As Single

        Dim pINFO As iCAM70003SDKCLib.IRISINFO
        Dim outUserID As String = ""
        Dim pRINFO As iCAM70003SDKCLib.IRISINFO
        Dim outUserIDR As String = ""

        Dim strIrisEnrolledDate As String = ""
        Dim strMatchedUserID As String = ""

        Dim strLeftMatchedUserID As String = ""
        Dim strRightMatchedUserID As String = ""

        ' Both arrays are always allocated at the full 512 bytes, so an eye with no stored code
        ' stays all zeros.
        Dim lb_rightArr() As Byte = New Byte(511) {}
        Dim lb_leftArr() As Byte = New Byte(511) {}

        Dim picExtraImage As Bitmap = Nothing

        Dim Eye As Integer = 3
        Dim Type As Integer

        Dim strSelectCmd As String
        Dim dtrResult As OleDb.OleDbDataReader

        Dim j As Integer

        AddIrisToDevice = False

        If paUserID.Trim = String.Empty Then
            MessageBox.Show(Me, "Please Select User to Add Iris.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        Dim strIrisRightEyeCode As String = ""
        Dim strIrisLeftEyeCode As String = ""

        ' The default of 3 (both eyes) is kept when the query returns no row.
        Dim lb_EnableRecFlag As Integer = 3

        ' The lookup filters on the m_PersonID and m_UserID fields, not on paUserID. Single quotes
        ' are doubled so the values stay inside the N'...' literals.
        strSelectCmd = "SELECT * FROM Data_Person_Iris" & _
                        " WHERE PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'"

        ' When the reader is Nothing, no row is read. Both codes stay empty and the method returns
        ' True below.
        dtrResult = cmdExcuteReader(strSelectCmd)

        If Not dtrResult Is Nothing Then

            Try
            ' When several rows match, each one overwrites the previous values, so the last row
            ' read decides what is sent.
            While dtrResult.Read
                strIrisRightEyeCode = dtrResult.Item("IrisRightEyeCode").ToString()
                strIrisLeftEyeCode = dtrResult.Item("IrisLeftEyeCode").ToString()
                lb_EnableRecFlag = dtrResult.Item("IrisWhichEye")
                Type = dtrResult.Item("IrisEnrollType")
            End While
            Finally
                ' Closing in Finally frees the reader even if a column is missing or a cast
                ' throws.
                dtrResult.Close()
            End Try
        End If

        ' When no code is stored for either eye, there is nothing to send, and this counts as
        ' success.
        If strIrisRightEyeCode = "" And strIrisLeftEyeCode = "" Then
            Return True
        End If

        ' Each stored code is text with three characters per byte. For example, j = 2 reads
        ' characters 7 to 9, and a chunk such as "045" becomes byte 45 through VB's implicit
        ' conversion.
        If strIrisRightEyeCode <> "" Then
            For j = 0 To 511
                lb_rightArr(j) = Mid(strIrisRightEyeCode, j * 3 + 1, 3)
            Next
        End If

        If strIrisLeftEyeCode <> "" Then
            For j = 0 To 511
                lb_leftArr(j) = Mid(strIrisLeftEyeCode, j * 3 + 1, 3)
            Next
        End If

        ' The IrisWhichEye value selects the path: 3 means both eyes, 2 means left only and 1
        ' means right only. Any other value falls past the Select and returns False.
        Select Case lb_EnableRecFlag

            Case 3
                If lb_leftArr Is Nothing OrElse lb_rightArr Is Nothing Then
                    MessageBox.Show(Me, "Invalid Iris Data.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If lb_leftArr.Length < 512 OrElse lb_rightArr.Length < 512 Then
                    MessageBox.Show(Me, "Iris Code Size is Less Than 512 bytes.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' The right-eye array is passed before the left one. The duplicate flag for this
                ' pair comes back in iRightExists.
                mlReturnCode = o_DeviceControl.CheckDuplicateBothIris(1, lb_rightArr, lb_rightArr.Length, lb_leftArr, lb_leftArr.Length, iRightExists, strRightMatchedUserID, outEyeType, outQuality, strLeftMatchedUserID, inEyeType, inQuality)
                ' When the flag is 1, the add is refused, and the matched user IDs for both eyes
                ' are shown.
                If iRightExists = 1 Then
                    MessageBox.Show(Me, "Left Iris is matched with UserID : " & strLeftMatchedUserID & "." & vbLf & "Right Iris is matched with UserID : " & strRightMatchedUserID & ".", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Codes 0 and 57 from the duplicate check both let the add go ahead. Any other
                ' code is reported and ends the add.
                Select Case mlReturnCode
                    Case 0, 57
                        pINFO = Utility.SetIrisDetails(lb_leftArr, 3, 1, EEyeType.LeftEye, 512)
                        pRINFO = Utility.SetIrisDetails(lb_rightArr, 3, 1, EEyeType.RightEye, 512)
                        ' AddBothIris takes the right-eye info before the left-eye info, matching
                        ' the order of the check call.
                        mlReturnCode = o_DeviceControl.AddBothIris(paUserID, pRINFO, pINFO, 65)

                        If mlReturnCode <> 0 Then
                            ProcessError(mlReturnCode)
                            Return False
                        Else
                            Return True
                        End If
                    Case Else
                        ProcessError(mlReturnCode)
                        Return False
                End Select

            Case 2
                If lb_leftArr Is Nothing Then
                    MessageBox.Show(Me, "Invalid Iris Data.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If lb_leftArr.Length < 512 Then
                    MessageBox.Show(Me, "Left Iris Code Size is Less Than 512 bytes.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' Only the left array is checked and sent. A stored right code is ignored on this
                ' path.
                mlReturnCode = o_DeviceControl.CheckDuplicateSingleIris(1, EEyeType.LeftEye, lb_leftArr, lb_leftArr.Length, iLeftExists, strLeftMatchedUserID, inEyeType, inQuality)
                If iLeftExists = 1 Then
                    MessageBox.Show(Me, "Left Iris is Matched With UserID : " & strLeftMatchedUserID, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                Select Case mlReturnCode
                    Case 0, 57
                        pINFO = Utility.SetIrisDetails(lb_leftArr, 3, 1, EEyeType.LeftEye, 512)
                        mlReturnCode = o_DeviceControl.AddSingleIris(paUserID, EEyeType.LeftEye, pINFO, 65)

                        If mlReturnCode <> 0 Then
                            ProcessError(mlReturnCode)
                            Return False
                        Else
                            Return True
                        End If
                    Case Else
                        ProcessError(mlReturnCode)
                        Return False
                End Select

            Case 1
                If lb_rightArr Is Nothing Then
                    MessageBox.Show(Me, "Invalid Iris Data.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If lb_rightArr.Length < 512 Then
                    MessageBox.Show(Me, "Right IrisCode size is Less Than 512", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' Mirrors the left-eye path, but uses the right-eye array, the right eye type and
                ' the out* quality variables.
                mlReturnCode = o_DeviceControl.CheckDuplicateSingleIris(1, EEyeType.RightEye, lb_rightArr, lb_rightArr.Length, iRightExists, strRightMatchedUserID, outEyeType, outQuality)

                If iRightExists = 1 Then
                    MessageBox.Show(Me, "Right Iris is Matched With UserID : " & strRightMatchedUserID, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                Select Case mlReturnCode
                    Case 0, 57
                        pRINFO = Utility.SetIrisDetails(lb_rightArr, 3, 1, EEyeType.RightEye, 512)
                        mlReturnCode = o_DeviceControl.AddSingleIris(paUserID, EEyeType.RightEye, pRINFO, 65)

                        If mlReturnCode <> 0 Then
                            ProcessError(mlReturnCode)
                            Return False
                        Else
                            Return True
                        End If
                    Case Else
                        ProcessError(mlReturnCode)
                        Return False
                End Select

        End Select
        Return AddIrisToDevice
    End Function

    ''' <summary>
    ''' Reads the enrolled irises for m_UserID from the device. Each returned info is handed to
    ''' CheckDirectoryExists only when its LeftRight matches the slot it was returned in.
    ''' </summary>
    Private Sub GetIrisCode()
        Dim lReturnCode As Integer = 0

        Try

            If m_UserID.Trim = String.Empty Then
                MessageBox.Show(Me, "Please Enter UserID", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim pRINFO As IRISINFO
            Dim pINFO As IRISINFO
            pRINFO = New IRISINFO
            pINFO = New IRISINFO

            ' GetIris fills the right-eye info first, then the left. When it fails, the error is
            ' shown and neither info is used.
            lReturnCode = o_DeviceControl.GetIris(m_UserID, pRINFO, pINFO)

            If lReturnCode <> 0 Then
                ProcessError(lReturnCode)
                Exit Sub
            End If

            ' An eye that is not enrolled does not carry the expected eye type in its slot, so it
            ' is skipped.
            If pINFO.LeftRight = EEyeType.LeftEye Then
                CheckDirectoryExists(pINFO)
            End If

            If pRINFO.LeftRight = EEyeType.RightEye Then
                CheckDirectoryExists(pRINFO)
            End If

        Catch excp As Exception
            MessageBox.Show(Me, excp.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the enrolled iris codes of m_UserID with codes read from .dat files. An update is
    ''' only allowed when the duplicate check matches each file to this same user.
    ''' </summary>
    Private Sub UpdateIris()
        Dim inEyeType As EEyeType
        Dim inQuality As Single
        Dim outQuality As Single

        Dim iRetValue As Integer = 0
        Dim SelectedEye As Integer = 0

        Dim pbyteArrayRightEye As Byte() = Nothing
        Dim pbyteArrayLeftEye As Byte() = Nothing
        Dim pExtraImage As Bitmap = Nothing


        Dim pINFO As IRISINFO
        Dim RINFO As IRISINFO

        Dim strLeftIrisFileName As String = ""
        Dim strRightIrisFileName As String = ""
        Dim outEyeType As EEyeType ' Indicates Eye type(left / right)
        Dim irisrightcode As Integer
        Dim CapturedCount As Integer

        Dim strLeftMatchedUserID As String = ""

        Dim strRightMatchedUserID As String = ""
        Dim strMatchedUserID As String = ""

        strLeftIrisFileName = ""
        strRightIrisFileName = ""
        strMatchedUserID = ""

        Try

            ' The dialog is set up again before each use, because its settings decide whether one
            ' file or two can be picked.
            InitializeOpenFileDialog()

            ' This value is compared with 3 for both eyes, 2 for left and 1 for right.
            SelectedEye = GetSelectedEye(cmbSelectEye.Text)

            ' A return of -1 stops the update before any file is picked.
            iRetValue = CheckIrisFolder("IrisCode", IrisRecogDevice.IrisIPAddress)

            If iRetValue = -1 Then
                Exit Sub
            End If

            If m_OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                If SelectedEye = 3 Then

                    Dim selectedFiles As Integer = m_OpenDialog.FileNames.Length

                    ' For both eyes, exactly two files are needed: one whose name contains "_LE"
                    ' and one whose name contains "_RE".
                    If selectedFiles <> 2 Then
                        MessageBox.Show(Me, "Please Select 2 dat Files for Both Eyes.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else

                        ' The eye is taken from "_LE" or "_RE" in the file name, and the
                        ' first file is tested first. If both names carry the same marker, the
                        ' first file wins.
                        If System.IO.Path.GetFileName(m_OpenDialog.FileNames(0)).Contains("_LE") Then
                            strLeftIrisFileName = m_OpenDialog.FileNames(0)
                        ElseIf System.IO.Path.GetFileName(m_OpenDialog.FileNames(1)).Contains("_LE") Then
                            strLeftIrisFileName = m_OpenDialog.FileNames(1)
                        End If

                        If System.IO.Path.GetFileName(m_OpenDialog.FileNames(0)).Contains("_RE") Then
                            strRightIrisFileName = m_OpenDialog.FileNames(0)
                        ElseIf System.IO.Path.GetFileName(m_OpenDialog.FileNames(1)).Contains("_RE") Then
                            strRightIrisFileName = m_OpenDialog.FileNames(1)
                        End If

                        ' When a file name has no marker, its path stays empty. The Nothing check
                        ' below is what catches a read that returns nothing.
                        pbyteArrayLeftEye = ReadBinaryData(strLeftIrisFileName)
                        pbyteArrayRightEye = ReadBinaryData(strRightIrisFileName)

                        If pbyteArrayLeftEye Is Nothing OrElse pbyteArrayRightEye Is Nothing Then
                            MessageBox.Show(Me, "Invalid Iris Data.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' Codes shorter than 512 bytes are rejected before reaching the device.
                        ' Longer files are passed at their full length to the check, but
                        ' SetIrisDetails is called with 512.
                        If pbyteArrayLeftEye.Length < 512 OrElse pbyteArrayRightEye.Length < 512 Then
                            MessageBox.Show(Me, "IrisCode Size is Less Than 512 bytes.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' As in AddIrisToDevice, the right eye comes before the left. Here the
                        ' matched IDs are used to confirm ownership, not to block an enrollment.
                        iRetValue = o_DeviceControl.CheckDuplicateBothIris(1, pbyteArrayRightEye, pbyteArrayRightEye.Length, pbyteArrayLeftEye, pbyteArrayLeftEye.Length, irisrightcode, strRightMatchedUserID, inEyeType, inQuality, strLeftMatchedUserID, outEyeType, outQuality)

                        Select Case iRetValue
                            Case 0, 57

                                ' Each eye must match m_UserID itself. A match to another user, or
                                ' any other returned ID, stops the update before anything is
                                ' written.
                                If strLeftMatchedUserID <> m_UserID Then
                                    MessageBox.Show(Me, "This Iris is Already Enrolled with Card Number : " & strLeftMatchedUserID & ".", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End If

                                If strRightMatchedUserID <> m_UserID Then
                                    MessageBox.Show(Me, "This Iris is Already Enrolled with Card Number : " & strRightMatchedUserID & ".", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End If

                                pINFO = Utility.SetIrisDetails(pbyteArrayLeftEye, 3, 1, EEyeType.LeftEye, 512)
                                RINFO = Utility.SetIrisDetails(pbyteArrayRightEye, 3, 1, EEyeType.RightEye, 512)

                                ' The right-eye info again comes before the left. The same 65 is
                                ' used as in the add calls.
                                iRetValue = o_DeviceControl.UpdateBothIris(m_UserID, RINFO, pINFO, 65)

                                If iRetValue <> 0 Then
                                    ProcessError(iRetValue)
                                    Exit Sub
                                End If
                            Case Else
                                ProcessError(iRetValue)
                                Exit Sub
                        End Select
                    End If
                ElseIf SelectedEye = 2 Then  'Left
                    ' One eye uses the dialog's single FileName, and that file's name is not
                    ' checked for the "_LE" marker.
                    strLeftIrisFileName = m_OpenDialog.FileName.ToString()
                    pbyteArrayLeftEye = ReadBinaryData(strLeftIrisFileName)

                    If pbyteArrayLeftEye Is Nothing Then
                        MessageBox.Show(Me, "Invalid Iris Data", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If pbyteArrayLeftEye.Length < 512 Then
                        MessageBox.Show(Me, "IrisCode size is Less Than 512 bytes.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' CapturedCount takes the duplicate-flag slot here. The decision below rests
                    ' only on the matched user ID.
                    iRetValue = o_DeviceControl.CheckDuplicateSingleIris(1, EEyeType.LeftEye, pbyteArrayLeftEye, pbyteArrayLeftEye.Length, CapturedCount, strLeftMatchedUserID, outEyeType, outQuality)

                    Select Case iRetValue
                        Case 0, 57

                            ' Only an iris already matched to m_UserID is updated. Any other
                            ' matched ID is shown and ends the update.
                            If strLeftMatchedUserID = m_UserID Then
                                pINFO = Utility.SetIrisDetails(pbyteArrayLeftEye, 3, 1, EEyeType.LeftEye, 512)
                                iRetValue = o_DeviceControl.UpdateSingleIris(m_UserID, EEyeType.LeftEye, pINFO, 65)
                            Else
                                MessageBox.Show(Me, "This Iris is already Enrolled with UserID : " & strLeftMatchedUserID & ".", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If

                            If iRetValue <> 0 Then
                                ProcessError(iRetValue)
                                Exit Sub
                            End If

                        Case Else
                            ProcessError(iRetValue)
                            Exit Sub
                    End Select

                ElseIf SelectedEye = 1 Then 'Right
                    ' Mirrors the left-eye path for the right eye, using the right eye type and
                    ' the in* quality variables.
                    strRightIrisFileName = m_OpenDialog.FileName.ToString()

                    pbyteArrayRightEye = ReadBinaryData(strRightIrisFileName)

                    If pbyteArrayRightEye Is Nothing Then
                        MessageBox.Show(Me, "Invalid Iris Data.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If pbyteArrayRightEye.Length < 512 Then
                        MessageBox.Show(Me, "IrisCode Size is Less Than 512 bytes.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    iRetValue = o_DeviceControl.CheckDuplicateSingleIris(1, EEyeType.RightEye, pbyteArrayRightEye, pbyteArrayRightEye.Length, CapturedCount, strRightMatchedUserID, inEyeType, inQuality)

                    Select Case iRetValue
                        Case 0, 57

                            If strRightMatchedUserID = m_UserID Then
                                RINFO = Utility.SetIrisDetails(pbyteArrayRightEye, 3, 1, EEyeType.RightEye, 512)

                                iRetValue = o_DeviceControl.UpdateSingleIris(m_UserID, EEyeType.RightEye, RINFO, 65)
                            Else
                                MessageBox.Show(Me, "This Iris is Already Enrolled with UserID : " & strRightMatchedUserID & ".", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If

                            If iRetValue <> 0 Then
                                ProcessError(iRetValue)
                                Exit Sub
                            End If
                        Case Else
                            ProcessError(iRetValue)
                            Exit Sub
                    End Select
                End If
            End If

        Catch excp As Exception
            MessageBox.Show(excp.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes both enrolled irises of m_UserID from the device after the user confirms. It then
    ''' clears the local code and image folders for this device.
    ''' </summary>
    Private Sub DeleteIris()
        Dim iRetVal As Integer = 4
        Dim lRetVal As Integer = 0

        ' The eye chosen in the combo box is read, but it is replaced just below.
        iRetVal = GetSelectedEye(cmbSelectEye.Text)

        Try
            Dim msgResult As DialogResult = DialogResult.None

            ' The delete always asks for both eyes (3), matching the wording of the confirmation
            ' prompt.
            iRetVal = 3

            msgResult = MessageBox.Show(Me, "Do you want to Delete/UnEnroll Both Eye?", "iCAM7000-3 SDK", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If msgResult = Windows.Forms.DialogResult.Yes Then
                ' When the device delete fails, the error is reported and the local files are left
                ' alone.
                lRetVal = o_DeviceControl.DeleteIris(m_UserID, iRetVal)

                If lRetVal <> 0 Then
                    ProcessError(lRetVal)
                    Exit Sub
                End If

                ' Both shared path fields are rebuilt as the executable's folder, then IrisCode or
                ' IrisImage, then the device address, before their files are deleted.
                m_strIrisCodePath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "IrisCode" & "\" & IrisRecogDevice.IrisIPAddress
                DeleteIrisFiles(m_strIrisCodePath)
                m_strIrisImagePath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & "IrisImage" & "\" & IrisRecogDevice.IrisIPAddress
                DeleteIrisFiles(m_strIrisImagePath)

            End If

        Catch excp As Exception
            MessageBox.Show(excp.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up strUserID on the device and returns the raw code. Zero passes silently. The three
    ''' listed codes are returned without a message so the caller can handle them, and every other
    ''' code is reported and then returned.
    ''' </summary>
    Private Function GetUserDetails(ByVal strUserID As String) As Integer

        Dim lRetval As Integer = 0
        Dim pUINFO As USERINFO = New USERINFO
        Dim temp As String = ""
        Dim results As String = ""

        lRetval = o_DeviceControl.GetUser(strUserID, pUINFO)

        Select Case lRetval
            Case 0
            Case 285212724, 8, 285212678
                Return lRetval
            Case Else
                ProcessError(lRetval)
        End Select

        Return lRetval
    End Function

    ''' <summary>
    ''' Starts a live capture on the device for m_UserID. The minimum quality comes from
    ''' iIrisQuality and the other options come from the form. The method returns True only when the
    ''' enroll call returns 0.
    ''' </summary>
    Private Function EnrollIris(ByVal iIrisQuality As Integer) As Boolean
        Dim lReturnCode As Integer = 0
        Dim SelectedEye As Integer = 0
        Dim strDirectoryLocation As String = String.Empty
        Dim cEnrollInfo As ENROLLINFO = New ENROLLINFO

        If m_UserID.Trim = String.Empty Then
            MessageBox.Show(Me, "Please Select User To Add Iris.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If cmbSelectEye.SelectedIndex = -1 Then
            MessageBox.Show(Me, "Please Select EyeType.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            ' The combo index is shifted by one: index 0 becomes 1 (right), 1 becomes 2 (left) and
            ' 2 becomes 3 (both). These are the values the enroll calls below branch on.
            SelectedEye = cmbSelectEye.SelectedIndex + 1
        End If

        strDirectoryLocation = System.IO.Path.GetDirectoryName(Application.ExecutablePath)

        ' The same combo index also sets m_iIrisType and the folders to prepare. For example,
        ' index 2 gives SelectedEye 3, m_iIrisType 3, and both the IrisCode and IrisImage folders
        ' for this device address.
        If Not strDirectoryLocation = String.Empty Then
            If cmbSelectEye.SelectedIndex = 0 Then 'Iris Code
                m_iIrisType = 1

                ' The parent folder is created first, then the per-device subfolder inside it. The
                ' result is stored in the shared path field that the other methods use.
                m_strIrisCodePath = System.IO.Path.Combine(strDirectoryLocation, "IrisCode")
                If Not IO.Directory.Exists(m_strIrisCodePath) Then IO.Directory.CreateDirectory(m_strIrisCodePath)
                m_strIrisCodePath = System.IO.Path.Combine(strDirectoryLocation & "\" & "IrisCode", IrisRecogDevice.IrisIPAddress)
                If Not IO.Directory.Exists(m_strIrisCodePath) Then IO.Directory.CreateDirectory(m_strIrisCodePath)

            ElseIf cmbSelectEye.SelectedIndex = 1 Then 'Iris Image
                m_iIrisType = 2

                m_strIrisImagePath = System.IO.Path.Combine(strDirectoryLocation, "IrisImage")
                If Not IO.Directory.Exists(m_strIrisImagePath) Then IO.Directory.CreateDirectory(m_strIrisImagePath)
                m_strIrisImagePath = System.IO.Path.Combine(strDirectoryLocation & "\" & "IrisImage", IrisRecogDevice.IrisIPAddress)
                If Not IO.Directory.Exists(m_strIrisImagePath) Then IO.Directory.CreateDirectory(m_strIrisImagePath)
            ElseIf cmbSelectEye.SelectedIndex = 2 Then 'Both 
                m_iIrisType = 3

                m_strIrisCodePath = System.IO.Path.Combine(strDirectoryLocation, "IrisCode")
                If Not IO.Directory.Exists(m_strIrisCodePath) Then IO.Directory.CreateDirectory(m_strIrisCodePath)
                m_strIrisCodePath = System.IO.Path.Combine(strDirectoryLocation & "\" & "IrisCode", IrisRecogDevice.IrisIPAddress)
                If Not IO.Directory.Exists(m_strIrisCodePath) Then IO.Directory.CreateDirectory(m_strIrisCodePath)
                m_strIrisImagePath = System.IO.Path.Combine(strDirectoryLocation, "IrisImage")
                If Not IO.Directory.Exists(m_strIrisImagePath) Then IO.Directory.CreateDirectory(m_strIrisImagePath)
                m_strIrisImagePath = System.IO.Path.Combine(strDirectoryLocation & "\" & "IrisImage", IrisRecogDevice.IrisIPAddress)
                If Not IO.Directory.Exists(m_strIrisImagePath) Then IO.Directory.CreateDirectory(m_strIrisImagePath)
            Else
                ' When no case matches, m_iIrisType is 0, and that is what is sent as
                ' ReceiveIrisType.
                m_iIrisType = 0
            End If
        End If

        cEnrollInfo.ReceiveIrisType = m_iIrisType
        ' The two check boxes map to 1 or 0 flags in the enroll request.
        If chkVerifyReq.Checked = True Then
            cEnrollInfo.VerificationRequired = 1
        Else
            cEnrollInfo.VerificationRequired = 0
        End If

        If chkUpdateIrisExist.Checked = True Then
            cEnrollInfo.UpdateIrisExist = 1
        Else
            cEnrollInfo.UpdateIrisExist = 0
        End If
        cEnrollInfo.FakeEyeLevel = 0
        ' The capture is given 30 seconds and is judged by iris-code quality against iIrisQuality.
        ' FakeEyeLevel is 0.
        cEnrollInfo.CaptureTimeout = 30
        cEnrollInfo.QualityType = iCAM70003SDKCLib.EQualityType.IRIS_CODE
        cEnrollInfo.MinQuality = iIrisQuality

        If SelectedEye = 3 Then
            lReturnCode = o_DeviceControl.EnrollBothIris(m_UserID, cEnrollInfo)
        ElseIf SelectedEye = 2 Then 'Left Iris
            lReturnCode = o_DeviceControl.EnrollSingleIris(m_UserID, EEyeType.LeftEye, cEnrollInfo)
        ElseIf SelectedEye = 1 Then 'Right Iris
            lReturnCode = o_DeviceControl.EnrollSingleIris(m_UserID, EEyeType.RightEye, cEnrollInfo)
        End If

        ' Any non-zero code, including 285212724, is reported through ProcessError and makes the
        ' method return False.
        If lReturnCode <> 0 Then
            If lReturnCode = 285212724 Then
                ProcessError(lReturnCode)
                Return False
            Else
                ProcessError(lReturnCode)
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sends the cancel on a freshly opened session, after dropping any existing one. On failure,
    ''' the session is disconnected before Exit Sub.
    ''' </summary>
    Private Sub CancelIris()

        ' Dropping any existing session first makes the cancel go out on a new connection made
        ' with the stored security ID, user ID and password.
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)

        ' When the connection fails, no cancel is sent, but the session is still disconnected at
        ' the end.
        If o_DeviceControl.IsConnected = 1 Then
            Dim lReturnCode As Integer = 0

            lReturnCode = o_DeviceControl.CancelEnrollIris()

            If lReturnCode <> 0 Then
                ProcessError(lReturnCode)
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                Exit Sub
            End If
        End If

        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)

    End Sub

    'Date and Time 

    Public Function SetDateTimeInDevice() As Integer

        ' Sends the PC's current local date and time to the device as text, and returns 0 or the
        ' device's error code.
        Dim lRetVal As Integer = 0

        ' Called with the device address before o_DeviceControl is used for SetDateTime.
        SetO_DeviceControl(IrisRecogDevice.IrisIPAddress)

        Dim sDateTime As String
        Dim temp As String = ""
        Dim temp_m As String = ""
        Dim temp_d As String = ""
        Dim temp_y As String = ""

        ' The day is always two digits, for example "05".
        temp_d = Format(Now.Date, "dd")

        ' The two-digit month number is mapped to a fixed English abbreviation, so the text does
        ' not depend on the culture's month names. For example, "03" becomes "Mar".
        Dim strMonth As String = Format(Now.Month, "00") 'use any format (00, 'MMM',MMMM)

        If strMonth = "01" Then
            temp_m = "Jan"
        ElseIf strMonth = "02" Then
            temp_m = "Feb"
        ElseIf strMonth = "03" Then
            temp_m = "Mar"
        ElseIf strMonth = "04" Then
            temp_m = "Apr"
        ElseIf strMonth = "05" Then
            temp_m = "May"
        ElseIf strMonth = "06" Then
            temp_m = "Jun"
        ElseIf strMonth = "07" Then
            temp_m = "Jul"
        ElseIf strMonth = "08" Then
            temp_m = "Aug"
        ElseIf strMonth = "09" Then
            temp_m = "Sep"
        ElseIf strMonth = "10" Then
            temp_m = "Oct"
        ElseIf strMonth = "11" Then
            temp_m = "Nov"
        ElseIf strMonth = "12" Then
            temp_m = "Dec"
        End If

        temp_y = Format(Now.Year, "0000")

        ' Hours use the 24-hour clock. With the day "05" and month "03", the result is "05-Mar-"
        ' followed by the four-digit year and a time such as "14:07:09".
        temp = Format(Now, "HH:mm:ss")

        sDateTime = temp_d & "-" & temp_m & "-" & temp_y & " " & temp

        ' When the device rejects the text, the code is reported and returned. Otherwise the
        ' function returns 0.
        lRetVal = o_DeviceControl.SetDateTime(sDateTime, 0)

        If lRetVal <> 0 Then
            ProcessError(lRetVal)
            Return lRetVal
        End If

        SetDateTimeInDevice = lRetVal
    End Function

#End Region

End Class
