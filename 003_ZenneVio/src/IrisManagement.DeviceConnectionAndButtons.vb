' Drives iris camera devices from the management form: button handlers register and unregister
' card holders, start or cancel iris enrollment and push or wipe enrollment data in batch. Most
' single-device actions follow one sequence: disconnect the address held in IrisRecogDevice,
' reconnect it, act only when o_DeviceControl reports IsConnected = 1, then disconnect again.
' Connection state is shared through m_ConnectionList, keyed by IP address, and o_DeviceControl is
' rebound to the device instance of whichever connection was touched last. Device SDK events are
' posted onto the form's thread with BeginInvoke. The enrollment handlers there show the captured
' images and quality, write image and code files named after m_UserID, save the enrollment,
' disconnect and reload the holder's iris data.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports CyteTecon
Imports System.IO

Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' User record handed to the device SDK by AddUser; it lives on the form, so a TimeGroupIDList
    ''' set on one call is reused by later calls.
    ''' </summary>
    Dim stUserInfo As iCAM70003SDKCLib.USERINFO
    ''' <summary>
    ''' Device instance that every SDK call in this class goes to; DisconnectDevices and
    ''' SetO_DeviceControl reassign it, so it always points at the device handled most recently, not
    ''' necessarily the one selected in the combo box.
    ''' </summary>
    Public o_DeviceControl As iCAM70003SDKCLib.iCAM70003SDKC
    ''' <summary>
    ''' Open or known connections keyed by IP address; DisconnectDevices looks entries up with
    ''' TryGetValue, while DisconnectServerEvent indexes it directly and so needs GetDeviceIPAddress
    ''' to return an existing key.
    ''' </summary>
    Public m_ConnectionList As Dictionary(Of String, DeviceDetails)

    Dim m_UserRoles As String = ""
    ''' <summary>
    ''' Turned into a string for FilterUserRoles and back into an integer on DeviceDetails, so the
    ''' stored role ID is this same value.
    ''' </summary>
    Dim m_UserRoleId As Integer
    ''' <summary>
    ''' Field named like its type; ConnectToCameras clears it, fills it for the address being
    ''' connected and hands it to AppInit.
    ''' </summary>
    Dim DeviceDetails As DeviceDetails

    ''' <summary>
    ''' Folder for the .dat code files; when empty, the enrollment handlers still show the code text
    ''' but write no file.
    ''' </summary>
    Dim m_strIrisCodePath As String
    ''' <summary>
    ''' Folder for the .bmp image files; when empty, images are shown on the form but not saved.
    ''' </summary>
    Dim m_strIrisImagePath As String

    ''' <summary>
    ''' Enrollment responses process a capture only when this is 1, 2 or 3; any other value skips
    ''' display and saving but still disconnects and reloads.
    ''' </summary>
    Dim m_iIrisType As Integer

    ''' <summary>
    ''' Address and credentials used by every reconnect below; SetIrisDevice fills it from the
    ''' device combo box text.
    ''' </summary>
    Dim IrisRecogDevice As IrisDeviceInfo
    ''' <summary>
    ''' Base of every saved file name, e.g. user "1001" with image folder "C:\Iris" gives
    ''' "C:\Iris\1001_LE.bmp" and "C:\Iris\1001_RE.bmp".
    ''' </summary>
    Private m_UserID As String
    ''' <summary>
    ''' "Register" or "Unregister" makes the form run the matching button action as soon as it is
    ''' first shown; any other value does nothing.
    ''' </summary>
    Public g_AutoMode As String

    ''' <summary>
    ''' Message texts for the handlers below: 0011/0015 after registering, 0012/0016 after
    ''' unregistering, 1702/1703 after the batch actions.
    ''' </summary>
    Dim msg0011, msg0012, msg0015, msg0016, msg1702, msg1703 As String
    ''' <summary>
    ''' Confirmation questions asked before deleting all enrollment data (8011) and before setting
    ''' it (8012).
    ''' </summary>
    Dim msg8011, msg8012 As String
    ''' <summary>
    ''' Passed unchanged to RegisterUser when a user is added.
    ''' </summary>
    Dim itmAll As String

    ''' <summary>
    ''' Automatic mode calls the click handlers directly with Nothing arguments; neither handler
    ''' reads sender or e.
    ''' </summary>
    Private Sub IRISManagement_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If g_AutoMode = "Register" Then
            btAddUser_Click(Nothing, Nothing)
        ElseIf g_AutoMode = "Unregister" Then
            btDeleteUser_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Try

            ' Every enabled reader is disconnected before closing; if anything throws, the error
            ' is shown and the form stays open.
            DisconnectAllIrisDevice()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub btAddUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
        Dim bResult As Boolean
        ' Any existing registration is removed first and its result ignored, so only
        ' RegisterUser's outcome decides which message appears.
        UnregisterUser()
        bResult = RegisterUser(itmAll)
        If bResult = True Then
            MsgBox(msg0011, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg0015, MsgBoxStyle.Exclamation, "VantagePoint")
        End If
        ' Clears the status text that DisconnectDevices writes while a device is disconnected.
        lblConnectionStatus.Text = ""
    End Sub

    Public Sub btDeleteUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteUser.Click
        Dim bResult As Boolean
        ' Unlike adding, the message here depends on the unregistration result itself: msg0012 on
        ' True, msg0016 on False.
        bResult = UnregisterUser()
        If bResult = True Then
            MsgBox(msg0012, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg0016, MsgBoxStyle.Exclamation, "VantagePoint")
        End If
        lblConnectionStatus.Text = ""
    End Sub

    Private Sub btEnrollIris_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btEnrollIris.Click
        EnrollUser()
    End Sub

    Private Sub btnCancelEnrollIris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancelEnrollIris.Click
        ' The selection is read again from the combo box before reconnecting, so the cancel goes
        ' to the device currently chosen.
        SetIrisDevice(cbeIrisDevice.Text)
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)
        ' CancelIris is sent only on a live connection; the final disconnect runs either way.
        If (o_DeviceControl.IsConnected = 1) Then
            CancelIris()
        End If
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
    End Sub

    Private Sub btDeleteIris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Uses IrisRecogDevice as last set, without rereading the combo box, and disconnects again
        ' after the delete.
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)
        If (o_DeviceControl.IsConnected = 1) Then
            DeleteIris()
        End If
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
    End Sub

    Private Sub btnAddIris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)
        If (o_DeviceControl.IsConnected = 1) Then

        End If
    End Sub

    Private Sub btGetIrisCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' No disconnect follows here, so the device stays connected until another action
        ' disconnects it.
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)
        If (o_DeviceControl.IsConnected = 1) Then
            GetIrisCode()
        End If
    End Sub

    Private Sub btnUpdateIris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same reconnect sequence; the connection stays open after UpdateIris.
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)
        If (o_DeviceControl.IsConnected = 1) Then
            UpdateIris()
        End If
    End Sub

    Private Sub btSetAllEnrollData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSetAllEnrollData.Click
        Dim bResult As Boolean
        Dim r As MsgBoxResult

        ' Both batch buttons stay disabled through the confirmation and the whole operation, so a
        ' second batch action cannot start meanwhile.
        btSetAllEnrollData.Enabled = False
        btDeleteAllEnrollData.Enabled = False
        r = MsgBox(msg8012, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If r = vbYes Then
            bResult = SetAllEnrollData(cbeIrisDeviceBatch.Text)
            ' Only success is reported here; a False result shows no message from this handler.
            If bResult = True Then
                MsgBox(msg1702, MsgBoxStyle.Information, "VantagePoint")
            End If
        End If
        btSetAllEnrollData.Enabled = True
        btDeleteAllEnrollData.Enabled = True
    End Sub

    Private Sub btDeleteAllEnrollData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDeleteAllEnrollData.Click
        Dim bResult As Boolean
        Dim r As MsgBoxResult
        ' Same guard as the set-all handler: both batch buttons are locked until the delete
        ' finishes.
        btSetAllEnrollData.Enabled = False
        btDeleteAllEnrollData.Enabled = False
        r = MsgBox(msg8011, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If r = vbYes Then
            bResult = DeleteAllEnrollData()
            If bResult = True Then
                MsgBox(msg1703, MsgBoxStyle.Information, "VantagePoint")
            End If
        End If
        btSetAllEnrollData.Enabled = True
        btDeleteAllEnrollData.Enabled = True
    End Sub

    Private Sub cbeIrisDevice_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeIrisDevice.SelectedIndexChanged
        ' Keeps IrisRecogDevice in step with the combo box, which the reconnecting handlers rely
        ' on.
        SetIrisDevice(cbeIrisDevice.Text)
    End Sub

    ''' <summary>
    ''' Connect Eye Enrollment Camera
    ''' </summary>
    Private Function ConnectIrisDevice(ByVal paIPAddress As String, ByVal paSecurityID As String, ByVal paUserName As String, ByVal paPassword As String) As Boolean
        ' Returns False on any nonzero AppInit code; on success o_DeviceControl is rebound through
        ' IrisRecogDevice's address, which is the same address every caller here passes in.
        Dim lStatus As Integer = 0
        lStatus = ConnectToCameras(paIPAddress, paSecurityID, paUserName, paPassword)
        If lStatus <> 0 Then
            Return False
        End If

        SetO_DeviceControl(IrisRecogDevice.IrisIPAddress)

        Return True

    End Function

    ''' <summary>
    ''' Connect to Device
    ''' </summary>
    Public Function ConnectToCameras(ByVal paIPAddress As String, ByVal paSecurityID As String, ByVal paUserName As String, ByVal paPassword As String) As Integer

        ' Builds the DeviceDetails for one address, reusing the entry GetDeviceDetails returns
        ' when one exists, and returns AppInit's status, where 0 means connected.
        Dim lLogOptions As Integer
        Dim lUserOptions As Integer
        Dim lRetCode As Integer = 0
        Dim oconnectionoptions As iCAM70003SDKCLib.CONNECTION_OPTIONS = New iCAM70003SDKCLib.CONNECTION_OPTIONS()
        ' Cleared first so a failed lookup cannot leave the previous device's details in place.
        DeviceDetails = Nothing

        Try
            Dim lUserRoleID As String = m_UserRoleId.ToString()
            ' m_UserRoles stays empty while no roles are set.
            Dim lUserRoles As String = m_UserRoles.ToString()

            ' Role-based user and log options are derived from the role ID, then copied into the
            ' connection options.
            FilterUserRoles(lUserRoleID, lUserOptions, lLogOptions)
            DeviceDetails = GetDeviceDetails(paIPAddress)
            If DeviceDetails Is Nothing Then
                DeviceDetails = New DeviceDetails
                ' A new options object is built when there is no entry; an existing entry gets the
                ' options object created above, so its old options are replaced in both cases.
                oconnectionoptions = New iCAM70003SDKCLib.CONNECTION_OPTIONS
            End If

            oconnectionoptions.lUserOptions = lUserOptions
            oconnectionoptions.lLogOptions = lLogOptions
            DeviceDetails.IPAddress = paIPAddress
            DeviceDetails.UserName = paUserName
            DeviceDetails.Password = paPassword
            DeviceDetails.SecurityID = paSecurityID
            DeviceDetails.UserRoleID = Convert.ToInt32(lUserRoleID)
            DeviceDetails.UserRoles = lUserRoles
            DeviceDetails.oConnectionOptions = oconnectionoptions
            ' AppInit receives the filled details and performs the actual connection; its return
            ' code is passed back unchanged.
            lRetCode = AppInit(DeviceDetails)

        Catch ex As Exception
            Throw ex
        End Try
        Return lRetCode

    End Function

    ''' <summary>
    ''' Disconnects every reader whose ReaderEnable is '1', read from the database in IP order.
    ''' </summary>
    Public Sub DisconnectAllIrisDevice()
        Dim dr As OleDbDataReader
        Dim sStr As String = ""
        Dim IrisIP As String = ""

        sStr = "SELECT IrisIP FROM System_Device_Reader_Iris"
        sStr = sStr & " WHERE ReaderEnable = N'1' ORDER BY IrisIP"

        ' Also empties the device combo box, so the list must be reloaded before another device
        ' can be chosen.
        cbeIrisDevice.Properties.Items.Clear()

        dr = DatabaseHelper.cmdExcuteReader(sStr)
        ' If the reader is Nothing, no device is touched and nothing is reported.
        If IsNothing(dr) = False Then
            Do While dr.Read = True
                ' Trimmed so padded database values match connection-list keys; a blank address
                ' would bring up the "select device" warning in DisconnectIrisDevice.
                IrisIP = Trim(dr("IrisIP").ToString)
                DisconnectIrisDevice(IrisIP)
            Loop
            dr.Close()
        End If

    End Sub

    ''' <summary>
    ''' Disconnect iris reader
    ''' </summary>
    Public Sub DisconnectDevices(ByVal paIPAddress As String)
        Dim lStatus As Integer = 0
        Dim lRetCode As Boolean
        Dim lconnectionDetails As DeviceDetails = Nothing
        lRetCode = m_ConnectionList.TryGetValue(paIPAddress, lconnectionDetails)
        If lRetCode = True AndAlso lconnectionDetails IsNot Nothing Then
            ' o_DeviceControl is rebound to this entry even when no disconnect is needed.
            o_DeviceControl = lconnectionDetails.DeviceInstance
            ' A nonzero ConnectionID counts as True, meaning connected; 0 skips the disconnect.
            If (lconnectionDetails.ConnectionID) Then
                lStatus = o_DeviceControl.DisConnect()
                If lStatus <> 0 Then
                    ' On a failed DisConnect the entry stays marked connected and its callbacks
                    ' stay registered.
                    ProcessError(lStatus)
                    Return
                End If
                ' The entry is marked disconnected only after DisConnect returns 0, and its
                ' callbacks are unhooked so no events arrive for it afterwards.
                lconnectionDetails.Status = "Disconnected"
                lconnectionDetails.ConnectionID = 0
                UnRegisterCallBackEvents(o_DeviceControl)
                lblConnectionStatus.Text = "Disconnected from iCAM : " & paIPAddress
            End If
        End If
    End Sub

    Private Sub o_DeviceControl_DisconnectServer(ByVal ConnectionID As Integer)
        Try
            ' BeginInvoke needs a window handle, so the callback waits in 1 ms steps until the
            ' form's handle exists.
            While Not IsHandleCreated
                Threading.Thread.Sleep(1)
            End While
            ' Posts the real handling to the form's thread; this callback returns at once.
            BeginInvoke(New DelegateOnDisconnect(AddressOf DisconnectServerEvent), New Object() {ConnectionID})
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    Private Sub o_DeviceControl_OnEnrollBothIrisResponse(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal RMatchedUserID As String, ByVal RMatchedEye As iCAM70003SDKCLib.EEyeType, ByVal RMatchedHD As Single, ByVal LMatchedUserID As String, ByVal LMatchedEye As iCAM70003SDKCLib.EEyeType, ByVal LMatchedHD As Single, ByVal RIrisCode As Object, ByVal LIrisCode As Object, ByVal RIrisImage As Object, ByVal LIrisImage As Object, ByVal lRIrisImageQuality As Integer, ByVal lLIrisImageQuality As Integer)
        Try
            While Not IsHandleCreated
                Threading.Thread.Sleep(1)
            End While
            ' The array lists right image, right quality, left image, left quality, an order that
            ' differs from this event's parameters but matches OnEnrollBothIrisResponse's
            ' signature, which receives them by position.
            BeginInvoke(New DelegateOnBothIris(AddressOf OnEnrollBothIrisResponse), New Object() {ConnectionID, EnrollResult, RMatchedUserID, RMatchedEye, RMatchedHD, LMatchedUserID, LMatchedEye, LMatchedHD, RIrisCode, LIrisCode, RIrisImage, lRIrisImageQuality, LIrisImage, lLIrisImageQuality})
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub o_DeviceControl_OnEnrollSingleIrisResponse(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal MatchedUserID As String, ByVal MatchedEye As iCAM70003SDKCLib.EEyeType, ByVal MatchedHD As Single, ByVal IrisCode As Object, ByVal IrisImage As Object, ByVal lIrisImageQuality As Integer)
        Try
            While Not IsHandleCreated
                Threading.Thread.Sleep(1)
            End While
            ' Arguments keep the event's order, matching OnEnrollSingleIrisResponse.
            BeginInvoke(New DelegateOnSingleIris(AddressOf OnEnrollSingleIrisResponse), New Object() {ConnectionID, EnrollResult, MatchedUserID, MatchedEye, MatchedHD, IrisCode, IrisImage, lIrisImageQuality})
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DisconnectIrisDevice(ByVal paIPAddress As String)

        ' An empty address warns the operator instead of looking anything up.
        If paIPAddress <> "" Then
            DisconnectDevices(paIPAddress)
        Else
            MessageBox.Show("Please Select Device to Disconnect.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub DisconnectServerEvent(ByVal ConnectionID As Integer)
        ' Maps the SDK connection ID back to an address; an empty result means the connection is
        ' not known and the event is ignored.
        Dim lipaddress As String = GetDeviceIPAddress(ConnectionID)
        If String.IsNullOrEmpty(lipaddress) = False Then
            ' Marks the entry disconnected without calling DisConnect, since the device end has
            ' already dropped.
            m_ConnectionList(lipaddress).Status = "Disconnected"
            m_ConnectionList(lipaddress).ConnectionID = 0
            MessageBox.Show(Me, lipaddress & " Server is Disconnected", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub OnEnrollBothIrisResponse(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal RMatchedUserID As String, ByVal RMatchedEye As iCAM70003SDKCLib.EEyeType, ByVal RMatchedHD As Single, ByVal LMatchedUserID As String, ByVal LMatchedEye As iCAM70003SDKCLib.EEyeType, ByVal LMatchedHD As Single, ByVal RIrisCode As Object, ByVal LIrisCode As Object, ByVal RIrisImage As Object, ByVal lRIrisImageQuality As Integer, ByVal LIrisImage As Object, ByVal lLIrisImageQuality As Integer)
        ' Only 0, 285212743 and 285212744 go on to display and store the capture. 285212721 and
        ' 285212723 keep the user but record a failed enrollment. Every other code, 285212720
        ' included, goes to ProcessError. All of these early exits disconnect before returning.
        Select Case EnrollResult
            Case 285212720
                ProcessError(EnrollResult)
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                Exit Sub
            Case 0, 285212743, 285212744
            Case 285212721, 285212723
                UpdateUserIris(0, EnrollResult)
                MessageBox.Show("User Added Successfully, Enrollment Failed.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                Exit Sub
            Case Else
                ProcessError(EnrollResult)
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                Exit Sub
        End Select
        Dim s_Temp As String
        Dim iIndex As Integer = 0

        Dim strImagePath As String = String.Empty

        ' Eye choice is the combo index plus one: index 0 gives 1 (right), 1 gives 2 (left), 2
        ' gives 3 (both); this handler acts only on 3.
        iIndex = cmbSelectEye.SelectedIndex + 1
        If m_iIrisType = 2 OrElse m_iIrisType = 3 OrElse m_iIrisType = 1 Then
            If iIndex = 3 Then
                Dim lIndex_L As Integer
                Dim lIndex_R As Integer

                LeftIrisImage.Image = Nothing
                RightIrisImage.Image = Nothing
                If LIrisImage IsNot Nothing Then
                    ' The image data is converted at a fixed 640×480 size.
                    LeftIrisImage.Image = ConvertByteArrayToBitmap(LIrisImage, New Size(640, 480))
                    pBarLeftEye.Position = lLIrisImageQuality
                    If m_strIrisImagePath <> String.Empty Then
                        strImagePath = m_strIrisImagePath & "\" & m_UserID & "_LE.bmp"
                        ' Any earlier image for this user is deleted so the new capture replaces
                        ' it.
                        If File.Exists(strImagePath) = True Then
                            File.Delete(strImagePath)
                        End If
                        SaveIrisImage(LeftIrisImage.Image, strImagePath)
                    End If
                End If
                If RIrisImage IsNot Nothing Then
                    RightIrisImage.Image = ConvertByteArrayToBitmap(RIrisImage, New Size(640, 480))
                    pBarRightEye.Position = lRIrisImageQuality
                    If m_strIrisImagePath <> String.Empty Then
                        strImagePath = m_strIrisImagePath & "\" & m_UserID & "_RE.bmp"
                        If File.Exists(strImagePath) = True Then
                            File.Delete(strImagePath)
                        End If
                        SaveIrisImage(RightIrisImage.Image, strImagePath)
                    End If
                End If
                teLeftIrisCode.Text = ""
                teRightIrisCode.Text = ""
                If LIrisCode IsNot Nothing Then
                    If m_strIrisCodePath <> String.Empty Then
                        strImagePath = m_strIrisCodePath & "\" & m_UserID & "_LE.dat"
                        WriteByteArrayToFile(strImagePath, LIrisCode)
                    End If
                    s_Temp = ""
                    ' Each code byte becomes three digits, e.g. bytes 7 and 255 give "007255", so
                    ' the text is three times the byte count.
                    For lIndex_L = 0 To CType(LIrisCode, Byte()).Length - 1
                        s_Temp = s_Temp & Format(LIrisCode(lIndex_L), "000")
                    Next
                    teLeftIrisCode.Text = s_Temp
                End If
                If RIrisCode IsNot Nothing Then
                    If m_strIrisCodePath <> String.Empty Then
                        strImagePath = m_strIrisCodePath & "\" & m_UserID & "_RE.dat"
                        WriteByteArrayToFile(strImagePath, RIrisCode)
                    End If
                    s_Temp = ""
                    For lIndex_R = 0 To CType(RIrisCode, Byte()).Length - 1
                        s_Temp = s_Temp & Format(RIrisCode(lIndex_R), "000")
                    Next
                    teRightIrisCode.Text = s_Temp
                End If
                ' Right-eye values go before left-eye values; quality is stored even when the
                ' matching image was Nothing.
                SaveIrisEnrollData(iIndex, m_iIrisType, lRIrisImageQuality, lLIrisImageQuality, RIrisCode, LIrisCode)
            End If
        End If
        ' Runs after any successful code, even when the eye choice or iris type caused nothing to
        ' be saved.
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        LoadCardHolderIrisData()
    End Sub

    ''' <summary>
    ''' Single-eye version: codes are handled as in OnEnrollBothIrisResponse, and the one capture
    ''' goes to the left side when the eye choice is 2 or the right side when it is 1.
    ''' </summary>
    Private Sub OnEnrollSingleIrisResponse(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal MatchedUserID As String, ByVal MatchedEye As iCAM70003SDKCLib.EEyeType, ByVal MatchedHD As Single, ByVal IrisCode As Object, ByVal IrisImage As Object, ByVal lIrisImageQuality As Integer)
        Select Case EnrollResult
            Case 285212720
                ProcessError(EnrollResult)
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                Exit Sub
            Case 0, 285212743, 285212744
            Case 285212721, 285212723
                UpdateUserIris(0, EnrollResult)
                MessageBox.Show("User Added Successfully, Enrollment Failed.", "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                Exit Sub
            Case Else
                ProcessError(EnrollResult)
                DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
                Exit Sub
        End Select

        Dim s_Temp As String
        Dim iIndex As Integer = 0

        Dim strImagePath As String = String.Empty

        iIndex = cmbSelectEye.SelectedIndex + 1
        If m_iIrisType = 2 OrElse m_iIrisType = 3 OrElse m_iIrisType = 1 Then
            ' Both image boxes are cleared before the branch, so with eye choice 3 neither shows
            ' an image after this response.
            LeftIrisImage.Image = Nothing
            RightIrisImage.Image = Nothing
            If iIndex = 2 Then
                Dim lIndex As Integer
                If IrisImage IsNot Nothing Then
                    LeftIrisImage.Image = ConvertByteArrayToBitmap(IrisImage, New Size(640, 480))
                    pBarLeftEye.Position = lIrisImageQuality
                    If m_strIrisImagePath <> String.Empty Then
                        strImagePath = m_strIrisImagePath & "\" & m_UserID & "_LE.bmp"
                        If File.Exists(strImagePath) = True Then
                            File.Delete(strImagePath)
                        End If
                        SaveIrisImage(LeftIrisImage.Image, strImagePath)
                    End If
                End If

                teLeftIrisCode.Text = ""
                teRightIrisCode.Text = ""
                If IrisCode IsNot Nothing Then
                    If m_strIrisCodePath <> String.Empty Then
                        strImagePath = m_strIrisCodePath & "\" & m_UserID & "_LE.dat"
                        WriteByteArrayToFile(strImagePath, IrisCode)
                    End If
                    s_Temp = ""
                    For lIndex = 0 To CType(IrisCode, Byte()).Length - 1
                        s_Temp = s_Temp & Format(IrisCode(lIndex), "000")
                    Next
                    teLeftIrisCode.Text = s_Temp
                End If
                ' The missing right eye is saved as quality 0 with no code.
                SaveIrisEnrollData(iIndex, m_iIrisType, 0, lIrisImageQuality, Nothing, IrisCode)
            ElseIf iIndex = 1 Then
                Dim nIndex As Integer
                If IrisImage IsNot Nothing Then
                    RightIrisImage.Image = ConvertByteArrayToBitmap(IrisImage, New Size(640, 480))
                    pBarRightEye.Position = lIrisImageQuality
                    If m_strIrisImagePath <> String.Empty Then
                        strImagePath = m_strIrisImagePath & "\" & m_UserID & "_RE.bmp"
                        If File.Exists(strImagePath) = True Then
                            File.Delete(strImagePath)
                        End If
                        SaveIrisImage(RightIrisImage.Image, strImagePath)
                    End If
                End If
                teLeftIrisCode.Text = ""
                teRightIrisCode.Text = ""
                If IrisCode IsNot Nothing Then
                    If m_strIrisCodePath <> String.Empty Then
                        strImagePath = m_strIrisCodePath & "\" & m_UserID & "_RE.dat"
                        WriteByteArrayToFile(strImagePath, IrisCode)
                    End If
                    s_Temp = ""
                    For nIndex = 0 To CType(IrisCode, Byte()).Length - 1
                        s_Temp = s_Temp & Format(IrisCode(nIndex), "000")
                    Next
                    teRightIrisCode.Text = s_Temp
                End If
                ' The missing left eye is saved as quality 0 with no code.
                SaveIrisEnrollData(iIndex, m_iIrisType, lIrisImageQuality, 0, IrisCode, Nothing)
            End If
        End If
        DisconnectIrisDevice(IrisRecogDevice.IrisIPAddress)
        LoadCardHolderIrisData()
    End Sub

    Public Function GetSDKVersion(ByVal strVersion As String) As Integer
        Dim lStatus As Integer = 0

        lStatus = o_DeviceControl.GetSDKVersion(strVersion)
        If lStatus <> 0 Then
            ' Status 285212724 is returned without showing an error; any other nonzero status is
            ' reported through ProcessError and also returned.
            If lStatus = 285212724 Then
                Return lStatus
            Else
                ProcessError(lStatus)
                Return lStatus
            End If
        End If

        Return lStatus
    End Function

    Private Function AddIrisUser(ByVal sender As Object, _
                                ByVal paIrisUserID As String, _
                                ByVal paIrisUserName As String, _
                                ByVal paIrisUserCardNo As String, _
                                ByVal paIrisUserCardID As String) As Boolean

        Dim lStatus As Integer = 0

        ' An empty user ID fails at once, before any device call.
        If paIrisUserID.Length = 0 Then
            Return False
        End If
        lStatus = GetUserDetails(paIrisUserID)
        ' Statuses 8 and 285212678 skip the delete; any other result causes the user to be deleted
        ' first, so the add always starts from a new record.
        If lStatus <> 8 And lStatus <> 285212678 Then
            lStatus = o_DeviceControl.DeleteUser(paIrisUserID)
            If lStatus <> 0 Then
                ProcessError(lStatus)
                Return False
            End If

        End If

        lStatus = AddUser(sender, paIrisUserID, paIrisUserName)

        ' AddUser returns -1 when it caught an exception, 0 on success and the device status
        ' otherwise.
        If lStatus = -1 Then
            Return False
        ElseIf lStatus = 0 Then

            Dim cardinfo As New iCAM70003SDKCLib.CARDINFO
            ' The card number goes through CLng and back to a string, e.g. "00123" becomes "123";
            ' non-numeric text throws here.
            cardinfo = Option3SDK_CSharp.Utility.SetCardDetails(paIrisUserCardID, CStr(CLng(paIrisUserCardNo)), 1)
            lStatus = o_DeviceControl.AddCard(paIrisUserID, cardinfo)
            If lStatus <> 0 Then
                ProcessError(lStatus)
                Return False
            End If
            Return True
        Else
            Return False
        End If

    End Function

    Private Function AddUser(ByVal objSender As Object, ByVal paIrisUserID As String, ByVal paIrisUserName As String) As Integer
        Dim lStatus As Integer = 0
        Dim MatchedUserID As String = ""
        Dim lUserRole As Integer = 0
        Dim TimeGroupIDList As Byte() = Nothing

        ' Every user added through this method gets role 1.
        lUserRole = 1

        If stUserInfo.TimeGroupIDList Is Nothing Then
            ' When no time groups exist yet, a 10-element list (indices 0–9) is made with group 1
            ' in the first slot.
            TimeGroupIDList = New Byte(9) {}
            TimeGroupIDList(0) = 1
            stUserInfo.TimeGroupIDList = TimeGroupIDList
        Else
            TimeGroupIDList = stUserInfo.TimeGroupIDList
        End If

        stUserInfo = Option3SDK_CSharp.Utility.SetUserDetails(paIrisUserName, _
                                              "", _
                                              paIrisUserID, _
                                              "", _
                                              lUserRole, _
                                              TimeGroupIDList, _
                                              Nothing, _
                                              Nothing, _
                                              Nothing, _
                                              Nothing)
        Try

            lStatus = o_DeviceControl.AddUser(stUserInfo)
            If lStatus <> 0 Then
                ProcessError(lStatus)
                Return lStatus
            End If
            Return lStatus
        Catch ex As Exception
            ' Exceptions are shown here and reported to the caller as -1.
            MessageBox.Show(ex.Message, "iCAM7000-3 SDK", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function

    Private Function DeleteIrisUser(ByVal sender As Object, ByVal paIrisUserID As String) As Boolean

        Dim lStatus As Integer = 0
        Dim lretcode As Integer = 0
        If paIrisUserID.Length = 0 Then
            Return False
        End If

        ' Statuses 8 and 285212678 return True without calling DeleteUser, so deleting a user in
        ' that state still counts as success.
        lStatus = GetUserDetails(paIrisUserID)
        If lStatus = 8 OrElse lStatus = 285212678 Then
            Return True
        End If

        lStatus = o_DeviceControl.DeleteUser(paIrisUserID)
        If lStatus <> 0 Then
            ProcessError(lStatus)
            Return False
        Else
            Return True
        End If
    End Function

    Private Function DeleteAllIrisUser(ByVal sender As Object) As Boolean
        Dim lStatus As Integer = 0
        ' An empty filter is passed; the device decides which users it covers.
        Dim lFilterUserID As iCAM70003SDKCLib.USERFILTERINFO = New iCAM70003SDKCLib.USERFILTERINFO
        lStatus = o_DeviceControl.DeleteAllUsers(lFilterUserID)
        If lStatus <> 0 Then
            ProcessError(lStatus)
            Return False
        Else
            Return True

        End If

    End Function

End Class
