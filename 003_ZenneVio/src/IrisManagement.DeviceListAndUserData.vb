' Shows and manages iris enrollment data for one card holder on the IrisManagement form, and reads
' the enabled iris readers from System_Device_Reader_Iris. Call SetIrisUserData before
' LoadCardHolderIrisData, because that query and the name it shows come from m_PersonID, m_UserID
' and m_UserName. LoadItemList must fill the eye and enrollment combos first, since ClearScreen
' and LoadCardHolderIrisData then select entries in them by index. SetIrisDevice and
' DeleteAllEnrollData both copy a reader row's connection settings into the shared
' IrisRecogDevice. DeleteAllEnrollData then connects to each reader picked in the batch combo and
' deletes its iris users. ConvertCardNoToIrisCardID turns an 8- or 10-digit card number into a
' prefixed hex ID with two parity bits added.
Imports Suprema
Imports System.Runtime.InteropServices
Imports CyteTecon.DatabaseHelper


Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

    '---------------------------------------
    '--------------------- set sdk object 
    '---------------------------------------

    '---------------------------------------
    '--------------------- set Software ID by user 
    '---------------------------------------

    '------------------------------------------------------
    '           ComboBox Item
    '------------------------------------------------------
    Private itm0101 As String
    ''' <summary>
    ''' itm0101 to itm0103 are the three cmbSelectEye entries, added in this order by LoadItemList,
    ''' so combo index 0, 1 or 2 selects one of them; a stored IrisWhichEye of 1, 2 or 3 lands on
    ''' them after the minus one in LoadCardHolderIrisData.
    ''' </summary>
    Private itm0102 As String
    Private itm0103 As String

    ''' <summary>
    ''' itm0201 to itm0203 fill cmbEnrollmentType the same way, matched by index to IrisEnrollType
    ''' minus one.
    ''' </summary>
    Private itm0201 As String
    Private itm0202 As String
    Private itm0203 As String

    ''' <summary>
    ''' The result is tmpCntYes, not the function-name value. It stays True unless DeleteAllIrisUser
    ''' returns False on at least one connected reader. A reader whose IsConnected is not 1 is
    ''' passed over and does not make the result False, and a query with no rows returns True.
    ''' </summary>
    Public Function DeleteAllEnrollData() As Boolean
        Dim tmpSQL As String = ""
        DeleteAllEnrollData = True
        Dim tmpClass As String = ""
        Dim tmpPhotoImage As String = ""
        Dim tmpRowFilter As String = ""
        Dim tmpCntYes As Boolean = True
        Dim pdrItem As System.Data.OleDb.OleDbDataReader

        Cursor.Current = Cursors.WaitCursor

        ' The wait dialog stays open for the whole reader loop, and only its caption changes per
        ' reader. The Using block closes it even if a device call throws part way.
        Using aForm As New DevExpress.Utils.WaitDialogForm(msg9206, msg0901 & " - " & itm9202 & "/" & itm9203, New Size(1200, 80))

            ' itmAll is the first entry LoadIrisDeviceList puts in the batch combo. Choosing it
            ' targets every enabled reader in IP order; any other text targets enabled readers
            ' whose ReaderName equals it exactly, with single quotes doubled so the name stays one
            ' SQL literal.
            If cbeIrisDeviceBatch.Text = itmAll Then
                tmpSQL = "SELECT * FROM System_Device_Reader_Iris"
                tmpSQL = tmpSQL & " WHERE ReaderEnable = N'1'"
                tmpSQL = tmpSQL & " ORDER BY IrisIP ASC"
            Else
                tmpSQL = "SELECT * FROM System_Device_Reader_Iris"
                tmpSQL = tmpSQL & " WHERE ReaderEnable = N'1' AND ReaderName = N'" & Replace(Me.cbeIrisDeviceBatch.Text, "'", "''") & "'"
            End If

            pdrItem = cmdExcuteReader(tmpSQL)

            Do While pdrItem.Read()
                tmpClass = pdrItem.Item("ReaderName").ToString
                aForm.Caption = msg9206 + ControlChars.Cr + ControlChars.Cr + tmpClass
                ' The loop runs on the UI thread, so DoEvents lets the new caption paint before
                ' the next, possibly slow, device call.
                Application.DoEvents()

                ' These are the same fields SetIrisDevice loads. After the loop, IrisRecogDevice
                ' is left holding the last reader visited.
                IrisRecogDevice.IrisSystemWorkID = pdrItem.Item("SystemWorkID").ToString
                IrisRecogDevice.IrisDeviceID = pdrItem.Item("DeviceID").ToString
                IrisRecogDevice.IrisReaderID = pdrItem.Item("ReaderID").ToString
                IrisRecogDevice.IrisDeviceName = pdrItem.Item("ReaderName").ToString
                IrisRecogDevice.IrisDeviceType = pdrItem.Item("IrisModel").ToString
                IrisRecogDevice.IrisIPAddress = pdrItem.Item("IrisIP").ToString
                IrisRecogDevice.IrisSecurityID = pdrItem.Item("IrisSecurityID").ToString
                IrisRecogDevice.IrisUserID = pdrItem.Item("IrisUserID").ToString
                IrisRecogDevice.IrisPassword = pdrItem.Item("IrisPassword").ToString

                ConnectIrisDevice(IrisRecogDevice.IrisIPAddress, IrisRecogDevice.IrisSecurityID, IrisRecogDevice.IrisUserID, IrisRecogDevice.IrisPassword)

                ' Users are deleted only on a connection that reports 1. A failed delete clears
                ' tmpCntYes, but the loop still goes on to the next reader.
                If o_DeviceControl.IsConnected() = 1 Then
                    DeleteAllEnrollData = DeleteAllIrisUser(Nothing)

                    If DeleteAllEnrollData = False Then
                        tmpCntYes = False
                    End If
                End If
            Loop
            ' The data reader is closed before the devices are disconnected. o_DeviceControl is
            ' then set to Nothing, so it is Nothing when this method returns.
            pdrItem.Close()

            DisconnectAllIrisDevice()
            o_DeviceControl = Nothing
            Cursor.Current = Cursors.Default

        End Using

        Return tmpCntYes

    End Function

    ''' <summary>
    ''' Index 2 is the third entry of each combo, itm0103 and itm0203. LoadCardHolderIrisData falls
    ''' back to the same index when a stored value can't be read.
    ''' </summary>
    Private Sub ClearScreen()
        teUserName.Text = ""

        RightIrisImage.Image = Nothing
        LeftIrisImage.Image = Nothing
        teRightIrisCode.Text = ""
        teLeftIrisCode.Text = ""

        ' 0 is the bottom of the 0 to 100 range that LoadItemList sets.
        pBarRightEye.Position = 0
        pBarLeftEye.Position = 0

        cmbSelectEye.SelectedIndex = 2
        cmbEnrollmentType.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' Each list is cleared before filling, so calling this again doesn't duplicate entries. It
    ''' must run before any SelectedIndex is set on these combos.
    ''' </summary>
    Private Sub LoadItemList()
        ' The stored IrisRightEyePer and IrisLeftEyePer values are shown as positions in this 0 to
        ' 100 range.
        pBarRightEye.Properties.Maximum = 100
        pBarLeftEye.Properties.Maximum = 100

        pBarRightEye.Properties.Minimum = 0
        pBarLeftEye.Properties.Minimum = 0

        cmbSelectEye.Properties.Items.Clear()
        cmbSelectEye.Properties.Items.Add(itm0101)
        cmbSelectEye.Properties.Items.Add(itm0102)
        cmbSelectEye.Properties.Items.Add(itm0103)
        cmbSelectEye.SelectedIndex = 2

        cmbEnrollmentType.Properties.Items.Clear()
        cmbEnrollmentType.Properties.Items.Add(itm0201)
        cmbEnrollmentType.Properties.Items.Add(itm0202)
        cmbEnrollmentType.Properties.Items.Add(itm0203)
        cmbEnrollmentType.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' Rebuilds both reader combos from the enabled readers, sorted by name. The batch combo holds
    ''' itmAll at index 0, so each name sits one place later there than in cbeIrisDevice.
    ''' </summary>
    Private Sub LoadIrisDeviceList()
        Dim tmpSQL As String = ""
        Dim pdrItem As System.Data.OleDb.OleDbDataReader

        tmpSQL = "SELECT ReaderName FROM System_Device_Reader_Iris"
        tmpSQL = tmpSQL & " WHERE ReaderEnable = N'1' ORDER BY ReaderName"

        cbeIrisDevice.Properties.Items.Clear()
        cbeIrisDeviceBatch.Properties.Items.Clear()

        cbeIrisDeviceBatch.Properties.Items.Add(itmAll)

        pdrItem = cmdExcuteReader(tmpSQL)
        ' When cmdExcuteReader gives Nothing, cbeIrisDevice stays empty and the batch combo holds
        ' only itmAll.
        If Not pdrItem Is Nothing Then
            Do While pdrItem.Read()
                ' Names are trimmed before listing, and the same trimmed text is added to both
                ' combos.
                cbeIrisDevice.Properties.Items.Add(Trim(pdrItem.Item("ReaderName").ToString))
                cbeIrisDeviceBatch.Properties.Items.Add(Trim(pdrItem.Item("ReaderName").ToString))
            Loop
            pdrItem.Close()
        End If

        ' Index 0 selects the first reader name in cbeIrisDevice but itmAll in the batch combo.
        cbeIrisDevice.SelectedIndex = 0
        cbeIrisDeviceBatch.SelectedIndex = 0
    End Sub
    '----------------------------------------------------------------------
    '------------ Retrieve DataBase, load enroll data in to screen
    '----------------------------------------------------------------------
    Private Sub LoadCardHolderIrisData()
        ' The form is cleared first, so a person with no Data_Person_Iris row sees the ClearScreen
        ' defaults. The row is matched on m_PersonID and on IDRF equal to m_UserID. If several
        ' rows match, each one overwrites the screen and the last one stays shown.
        Dim tmpSQL As String
        Dim pdrItem As System.Data.OleDb.OleDbDataReader
        Dim tmpRecruitIrisDataItem As Integer = 0
        Dim tmpRecruitIrisTemplateItem As Integer = 0
        Dim tmpRecruitIrisImageItem_R As Integer = 0
        Dim tmpRecruitIrisImageItem_L As Integer = 0

        ClearScreen()

        tmpSQL = "SELECT * FROM Data_Person_Iris"
        tmpSQL = tmpSQL & " WHERE PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'"

        pdrItem = cmdExcuteReader(tmpSQL)
        If Not pdrItem Is Nothing Then
            Do While pdrItem.Read()
                teUserName.Text = m_UserName

                Try
                    ' The stored eye choice is 1-based, so subtracting one gives the combo index,
                    ' for example 1 gives 0, which is itm0101. A null or non-numeric value makes
                    ' CInt throw, and the Catch falls back to index 2.
                    tmpRecruitIrisDataItem = CInt(pdrItem.Item("IrisWhichEye")) - 1
                Catch
                    tmpRecruitIrisDataItem = 2
                End Try

                Try
                    ' Same mapping for the enrollment type: the stored value minus one becomes the
                    ' cmbEnrollmentType index, and an unreadable value becomes 2.
                    tmpRecruitIrisTemplateItem = CInt(pdrItem.Item("IrisEnrollType")) - 1
                Catch
                    tmpRecruitIrisTemplateItem = 2
                End Try

                Try
                    ' The stored percentages go straight to the progress bars. A null or
                    ' non-numeric value shows as 0, the same as a cleared screen.
                    tmpRecruitIrisImageItem_R = CInt(pdrItem.Item("IrisRightEyePer"))
                Catch
                    tmpRecruitIrisImageItem_R = 0
                End Try

                Try
                    tmpRecruitIrisImageItem_L = CInt(pdrItem.Item("IrisLeftEyePer"))
                Catch
                    tmpRecruitIrisImageItem_L = 0
                End Try

                teRightIrisCode.Text = pdrItem.Item("IrisRightEyeCode").ToString
                teLeftIrisCode.Text = pdrItem.Item("IrisLeftEyeCode").ToString

                cmbSelectEye.SelectedIndex = tmpRecruitIrisDataItem
                cmbEnrollmentType.SelectedIndex = tmpRecruitIrisTemplateItem

                pBarRightEye.Position = tmpRecruitIrisImageItem_R
                pBarLeftEye.Position = tmpRecruitIrisImageItem_L

                ' The image load uses m_UserID rather than anything from the current row, so every
                ' matching row repeats the same load.
                RetriveIrisImageFROMDB(m_UserID)
            Loop
            pdrItem.Close()
        End If

        ' After loading, the single-device combo is reset to its first reader name.
        cbeIrisDevice.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Copies the named reader's connection fields into IrisRecogDevice. Unlike LoadIrisDeviceList,
    ''' this query does not filter on ReaderEnable. If no row matches, or the reader is Nothing,
    ''' IrisRecogDevice keeps the values it already had.
    ''' </summary>
    Private Sub SetIrisDevice(ByVal paIrisDeviceName As String)
        Dim tmpSQL As String = ""
        Dim pdrItem As System.Data.OleDb.OleDbDataReader

        tmpSQL = "SELECT *  FROM System_Device_Reader_Iris"
        tmpSQL = tmpSQL & " WHERE ReaderName = N'" & Replace(paIrisDeviceName, "'", "''") & "'"

        pdrItem = cmdExcuteReader(tmpSQL)
        If Not pdrItem Is Nothing Then
            Do While pdrItem.Read()

                IrisRecogDevice.IrisSystemWorkID = pdrItem.Item("SystemWorkID").ToString
                IrisRecogDevice.IrisDeviceID = pdrItem.Item("DeviceID").ToString
                IrisRecogDevice.IrisReaderID = pdrItem.Item("ReaderID").ToString
                IrisRecogDevice.IrisDeviceName = pdrItem.Item("ReaderName").ToString
                IrisRecogDevice.IrisDeviceType = pdrItem.Item("IrisModel").ToString
                IrisRecogDevice.IrisIPAddress = pdrItem.Item("IrisIP").ToString
                IrisRecogDevice.IrisSecurityID = pdrItem.Item("IrisSecurityID").ToString
                IrisRecogDevice.IrisUserID = pdrItem.Item("IrisUserID").ToString
                IrisRecogDevice.IrisPassword = pdrItem.Item("IrisPassword").ToString

                IrisRecogDevice.IrisIPAddress = IrisRecogDevice.IrisIPAddress
                IrisRecogDevice.IrisSecurityID = IrisRecogDevice.IrisSecurityID
                IrisRecogDevice.IrisUserID = IrisRecogDevice.IrisUserID
                IrisRecogDevice.IrisPassword = IrisRecogDevice.IrisPassword

            Loop
            pdrItem.Close()
        End If

    End Sub
    ''' <summary>
    ''' m_UserID and m_UserIrisCardID keep the card number exactly as given. m_UserCardNumber goes
    ''' through CLng, so leading zeros drop: "00012345" becomes "12345". An empty, non-numeric or
    ''' out-of-Long-range number throws at that step, after m_PersonID, m_UserName and m_UserID are
    ''' already set.
    ''' </summary>
    Public Sub SetIrisUserData(ByVal paPersonID As String, ByVal paPersonCardNo As String, ByVal paPersonName As String)
        m_PersonID = paPersonID
        m_UserName = paPersonName
        m_UserID = paPersonCardNo
        m_UserCardNumber = CStr(CLng(paPersonCardNo))
        m_UserIrisCardID = paPersonCardNo
    End Sub
    ''' <summary>
    ''' Turns an 8-digit number into "1A" plus eight hex digits, and a 10-digit number into "22"
    ''' plus ten hex digits. In both cases the number's bits are framed by a leading even-parity bit
    ''' and a trailing odd-parity bit. Any other length comes back unchanged. The result is also
    ''' written to teCardID.
    ''' </summary>
    Private Function ConvertCardNoToIrisCardID(ByVal paCardNo As String) As String
        Dim tmpAryIrisBinary() As String

        Dim tmpCardNoLen As Long = Len(paCardNo)
        Dim tmpFinNum As String = ""
        Dim tmpHidNum As String
        Dim tmpHidFullNum As String = ""

        Dim tmpSiteNum, tmpCardNum As String
        Dim i As Long
        Dim tmpCntNum1 As Integer
        Dim tmpCntNum2 As Integer

        ConvertCardNoToIrisCardID = ""

        ' tmpCardNoLen is a Long compared with a string literal, so VB converts and compares the
        ' values numerically.
        If tmpCardNoLen = "8" Then
            tmpFinNum = "1A"
            ' Slot layout: index 0 holds the leading parity, 1 to 24 hold six hex digits, 25 holds
            ' the trailing parity, and 26 to 31 stay "0" as padding.
            ReDim tmpAryIrisBinary(31)

            For i = 0 To 31
                tmpAryIrisBinary(i) = "0"
            Next
            '-- Put Hid number - >  in parellel with HEX

            tmpSiteNum = Strings.Left(paCardNo, 3)                                                  '-- Site number
            ' The first three characters are the site number and the last five the card number.
            ' CDec throws if either part is not numeric.
            tmpCardNum = Strings.Right(paCardNo, 5)                                                 '-- Card number
            ' Right keeps two and four hex digits, so a site above 255 or a card above 65535 loses
            ' its high digits. Example: "12345678" gives site 123 = 7B and card 45678 = B26E, so
            ' tmpHidNum is "7BB26E".
            tmpHidNum = Strings.Right("00" & Hex(CDec(tmpSiteNum)), 2) + Strings.Right("0000" & Hex(CDec(tmpCardNum)), 4)       '-- combine
            ' Each hex digit i writes its four bits, high bit first, into slots i*4+1 to i*4+4.
            ' This shifts the data one slot right and leaves slot 0 free for parity. Hex returns
            ' uppercase, so the cases cover every digit.
            For i = 0 To Len(tmpHidNum) - 1
                Select Case Mid((tmpHidNum), i + 1, 1)
                    Case "0"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "1"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "2"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "3"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "4"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "5"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "6"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "7"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "8"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "9"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "A"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "B"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "C"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "D"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "E"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "F"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"

                End Select
            Next

            '-- set first bit - > from Bit 1 to Bit 12, must be even
            tmpCntNum2 = 0
            ' Slot 0 is set so that slots 0 to 12 hold an even count of ones. For 7BB26E, bits 1
            ' to 12 (0111 1011 1011) hold nine ones, so slot 0 becomes "1".
            For i = 1 To 12
                If tmpAryIrisBinary(i) = "1" Then
                    tmpCntNum2 = tmpCntNum2 + 1
                End If
            Next
            If tmpCntNum2 Mod 2 = 1 Then
                tmpAryIrisBinary(0) = "1" 'C0 
            Else
                tmpAryIrisBinary(0) = "0" 'C1 
            End If

            '-- set last bit - > from Bit 13 to Bit 24, must be odd
            tmpCntNum2 = 0
            ' Slot 25 makes slots 13 to 25 hold an odd count of ones. For 7BB26E, bits 13 to 24
            ' (0010 0110 1110) hold six ones, so slot 25 becomes "1".
            For i = 13 To 24
                If tmpAryIrisBinary(i) = "1" Then
                    tmpCntNum2 = tmpCntNum2 + 1
                End If
            Next

            If tmpCntNum2 Mod 2 = 1 Then
                tmpAryIrisBinary(25) = "0" 'C0 
            Else
                tmpAryIrisBinary(25) = "1" 'C1 
            End If

            '-- Put parellel binary in to HEX
            tmpHidFullNum = ""
            ' Regroups the 32 slots into eight hex digits starting at slot 0. Because of the
            ' one-slot shift, these no longer match the input digits: 1 0111 1011 1011 0010 0110
            ' 1110 1 000000 reads as BDD93740.
            For i = 0 To 31 Step 4
                Select Case tmpAryIrisBinary(i) & tmpAryIrisBinary(i + 1) & tmpAryIrisBinary(i + 2) & tmpAryIrisBinary(i + 3)
                    Case "0000"
                        tmpHidFullNum = tmpHidFullNum & "0"
                    Case "0001"
                        tmpHidFullNum = tmpHidFullNum & "1"
                    Case "0010"
                        tmpHidFullNum = tmpHidFullNum & "2"
                    Case "0011"
                        tmpHidFullNum = tmpHidFullNum & "3"
                    Case "0100"
                        tmpHidFullNum = tmpHidFullNum & "4"
                    Case "0101"
                        tmpHidFullNum = tmpHidFullNum & "5"
                    Case "0110"
                        tmpHidFullNum = tmpHidFullNum & "6"
                    Case "0111"
                        tmpHidFullNum = tmpHidFullNum & "7"
                    Case "1000"
                        tmpHidFullNum = tmpHidFullNum & "8"
                    Case "1001"
                        tmpHidFullNum = tmpHidFullNum & "9"
                    Case "1010"
                        tmpHidFullNum = tmpHidFullNum & "A"
                    Case "1011"
                        tmpHidFullNum = tmpHidFullNum & "B"
                    Case "1100"
                        tmpHidFullNum = tmpHidFullNum & "C"
                    Case "1101"
                        tmpHidFullNum = tmpHidFullNum & "D"
                    Case "1110"
                        tmpHidFullNum = tmpHidFullNum & "E"
                    Case "1111"
                        tmpHidFullNum = tmpHidFullNum & "F"
                End Select
            Next

            '-- Join to Hid number
            ConvertCardNoToIrisCardID = tmpFinNum & tmpHidFullNum

        ElseIf tmpCardNoLen = "10" Then
            ' In the 10-digit branch the whole number is one value with prefix "22". The 40 slots
            ' are: 0 for parity, 1 to 32 for eight hex digits, 33 for parity, and 34 to 39 as
            ' padding.
            tmpFinNum = "22"
            ReDim tmpAryIrisBinary(39)

            For i = 0 To 39
                tmpAryIrisBinary(i) = "0"
            Next

            '-- Put Hid number - >  in parellel with HEX
            tmpHidNum = Strings.Right("00000000" & Hex(CDec(paCardNo)), 8)

            ' tmpHidNum keeps only eight hex digits, so values above 4294967295 (FFFFFFFF) lose
            ' their high digits. The nibble layout is the same as in the 8-digit branch.
            For i = 0 To Len(tmpHidNum) - 1
                Select Case Mid((tmpHidNum), i + 1, 1)
                    Case "0"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "1"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "2"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "3"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "4"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "5"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "6"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "7"
                        tmpAryIrisBinary(i * 4 + 1) = "0"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "8"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "9"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "A"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "B"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "0"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "C"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "D"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "0"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                    Case "E"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "0"
                    Case "F"
                        tmpAryIrisBinary(i * 4 + 1) = "1"
                        tmpAryIrisBinary(i * 4 + 2) = "1"
                        tmpAryIrisBinary(i * 4 + 3) = "1"
                        tmpAryIrisBinary(i * 4 + 4) = "1"
                End Select
            Next
            '-- set first bit - > from Bit 1 to Bit 16, must be even
            tmpCntNum1 = 0
            ' Slot 0 makes slots 0 to 16 hold an even count of ones.
            For i = 1 To 16
                If tmpAryIrisBinary(i) = "1" Then
                    tmpCntNum1 = tmpCntNum1 + 1
                End If
            Next

            If tmpCntNum1 Mod 2 = 1 Then
                tmpAryIrisBinary(0) = "1" 'C0 
            Else
                tmpAryIrisBinary(0) = "0" 'C1 
            End If

            '-- set last bit - > from Bit 17 to Bit 32, must be odd
            tmpCntNum1 = 0
            ' Slot 33 makes slots 17 to 33 hold an odd count of ones.
            For i = 17 To 32
                If tmpAryIrisBinary(i) = "1" Then
                    tmpCntNum1 = tmpCntNum1 + 1
                End If
            Next

            If tmpCntNum1 Mod 2 = 1 Then
                tmpAryIrisBinary(33) = "0" 'C0 
            Else
                tmpAryIrisBinary(33) = "1" 'C1 
            End If


            '-- Put parellel binary in to HEX
            tmpHidFullNum = ""
            ' The 40 slots become ten hex digits, so this branch returns "22" plus ten digits,
            ' twelve characters in all.
            For i = 0 To 39 Step 4
                Select Case tmpAryIrisBinary(i) & tmpAryIrisBinary(i + 1) & tmpAryIrisBinary(i + 2) & tmpAryIrisBinary(i + 3)
                    Case "0000"
                        tmpHidFullNum = tmpHidFullNum & "0"
                    Case "0001"
                        tmpHidFullNum = tmpHidFullNum & "1"
                    Case "0010"
                        tmpHidFullNum = tmpHidFullNum & "2"
                    Case "0011"
                        tmpHidFullNum = tmpHidFullNum & "3"
                    Case "0100"
                        tmpHidFullNum = tmpHidFullNum & "4"
                    Case "0101"
                        tmpHidFullNum = tmpHidFullNum & "5"
                    Case "0110"
                        tmpHidFullNum = tmpHidFullNum & "6"
                    Case "0111"
                        tmpHidFullNum = tmpHidFullNum & "7"
                    Case "1000"
                        tmpHidFullNum = tmpHidFullNum & "8"
                    Case "1001"
                        tmpHidFullNum = tmpHidFullNum & "9"
                    Case "1010"
                        tmpHidFullNum = tmpHidFullNum & "A"
                    Case "1011"
                        tmpHidFullNum = tmpHidFullNum & "B"
                    Case "1100"
                        tmpHidFullNum = tmpHidFullNum & "C"
                    Case "1101"
                        tmpHidFullNum = tmpHidFullNum & "D"
                    Case "1110"
                        tmpHidFullNum = tmpHidFullNum & "E"
                    Case "1111"
                        tmpHidFullNum = tmpHidFullNum & "F"
                End Select
            Next

        Else
            ' Any length other than 8 or 10 passes through as-is, with no prefix and no parity.
            tmpFinNum = ""
            tmpHidFullNum = paCardNo

        End If

        ' This one assignment sets the result for all three branches. For "12345678" it gives
        ' "1ABDD93740".
        ConvertCardNoToIrisCardID = tmpFinNum & tmpHidFullNum

        ' Besides returning the ID, the function writes it into teCardID, so every call changes
        ' that field on screen.
        teCardID.Text = ConvertCardNoToIrisCardID

    End Function
End Class
