' Builds and checks the fingerprint enrollment record kept in EnrollData, and runs the terminal
' operations that delete or push enrollments across the readers listed in
' System_Device_Reader_Fingerprint. GetEnrollDataFromControls fills the record from the card and
' template text boxes, while ClearEnrollData, EnrollDataIsEmpty and EnrollDataIsValid reset or
' test its flags. Each delete routine reads reader rows and, per row, disconnects, connects over
' TCP/IP, and once connected disables the device, runs its command, re-enables it and disconnects
' through AxSFC3KPC1. SetAllEnrollData walks the batch person list and passes each stored
' fingerprint row to SetEnrollData. Every routine keeps one result flag that stays True until a
' reported error clears it.
Imports DevExpress.Utils
Imports CyteTecon

Partial Public Class FingerprintManagementTSG
    Inherits DevExpress.XtraEditors.XtraForm

    ' The size of one fingerprint template of the terminal, in bytes (.3.vb reads 1416 per template).
    Public Const FP_SIZE_COM As Integer = 1416

    ''' <summary>
    ''' One enrollment record as exchanged with the terminal. The dwValid fields are 0/1 flags
    ''' saying which parts hold data, dwCardData holds the card number as two 32-bit words, and
    ''' byFpData1/byFpData2 hold two templates of FP_SIZE_COM bytes each.
    ''' </summary>
    Public Structure EnrollDataType
        Public dwValidTempId As Integer
        Public dwValidCard As Integer
        Public dwValidFp1 As Integer
        Public dwValidFp2 As Integer
        Public dwTempIdNumber As Integer
        Public dwManager As Integer
        ''' <summary>
        ''' VBFixedArray gives an upper bound, so (1) means two elements; the attribute does not
        ''' allocate the array, which stays Nothing until Initialize runs.
        ''' </summary>
        <VBFixedArray(1)> Public dwCardData() As UInteger
        ''' <summary>
        ''' Upper bound FP_SIZE_COM - 1 gives exactly FP_SIZE_COM bytes, indexed 0 to 1415.
        ''' </summary>
        <VBFixedArray(FP_SIZE_COM - 1)> Public byFpData1() As Byte
        <VBFixedArray(FP_SIZE_COM - 1)> Public byFpData2() As Byte

        ''' <summary>
        ''' Must run before any field array is used. A structure field array starts as Nothing, and
        ''' ClearEnrollData and GetEnrollDataFromControls write straight into these arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim dwCardData(1)
            ReDim byFpData1(FP_SIZE_COM - 1)
            ReDim byFpData2(FP_SIZE_COM - 1)
        End Sub
    End Structure

    ''' <summary>
    ''' Enroll number parsed with Val from tbEnrollNumber, so "12abc" becomes 12 and an empty box
    ''' becomes 0.
    ''' </summary>
    Private EnrollNumber As Integer

    ''' <summary>
    ''' Employee shown on the form. SetAllEnrollData writes these values back into the text boxes
    ''' after a batch run, so the caller must set them before starting one.
    ''' </summary>
    Public mEmpID As String
    Public mEmpName As String
    Public mEmpIDRF As String
    Public mEmpIDX As String
    Public mEmpEnrNumber As String
    ''' <summary>
    ''' Query run once per device by SetAllEnrollData. Its rows must have PersonID and
    ''' PersonLastName columns, and it must be set before that method is called.
    ''' </summary>
    Public mBatchCardHolderSQL As String


#Region "Define Language Text"

    ''' <summary>
    ''' Message texts, filled elsewhere. pubGetErrorString maps terminal error codes 0–8, 101–105
    ''' and 501–504 onto msg9000–msg9504 by matching the trailing digits, and msg9203 is the
    ''' progress caption while deleting.
    ''' </summary>
    Private msg9000 As String
    Private msg9001 As String
    Private msg9002 As String
    Private msg9003 As String
    Private msg9004 As String
    Private msg9005 As String
    Private msg9006 As String
    Private msg9007 As String
    Private msg9008 As String
    Private msg9101 As String
    Private msg9102 As String
    Private msg9103 As String
    Private msg9104 As String
    Private msg9105 As String
    Private msg9501 As String
    Private msg9502 As String
    Private msg9503 As String
    Private msg9504 As String

    Private msg9203 As String
#End Region


#Region "Common Function"

    ''' <summary>
    ''' Zeroes every flag and both card words, then overwrites both templates byte by byte instead
    ''' of reallocating them. Initialize must therefore have run on EnrollData.
    ''' </summary>
    Private Sub ClearEnrollData()
        Dim i As Integer

        EnrollData.dwValidTempId = 0
        EnrollData.dwTempIdNumber = 0
        EnrollData.dwManager = 0
        EnrollData.dwValidCard = 0
        EnrollData.dwCardData(0) = 0
        EnrollData.dwCardData(1) = 0
        EnrollData.dwValidFp1 = 0
        EnrollData.dwValidFp2 = 0

        For i = 0 To FP_SIZE_COM - 1
            EnrollData.byFpData1(i) = 0
            EnrollData.byFpData2(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' True only when all four validity flags are 0. dwManager and dwTempIdNumber are not checked,
    ''' so a record that only sets those still counts as empty.
    ''' </summary>
    Private Function EnrollDataIsEmpty() As Boolean
        If EnrollData.dwValidTempId = 0 And _
            EnrollData.dwValidCard = 0 And _
            EnrollData.dwValidFp1 = 0 And _
            EnrollData.dwValidFp2 = 0 _
        Then
            EnrollDataIsEmpty = True
        Else
            EnrollDataIsEmpty = False
        End If
    End Function

    ''' <summary>
    ''' Fills EnrollData from the form. The card is always flagged valid, the temp-ID and manager
    ''' parts are cleared, and each template is copied only when its check box is checked.
    ''' </summary>
    Private Sub GetEnrollDataFromControls()
        Dim Fp1Len As Integer
        Dim Fp2Len As Integer
        Dim i, j As Integer
        ' j is the write position in the template array. It is reset to 0 before the second
        ' template so both start at byte 0.
        j = 0

        Dim dwCardData() As String
        Dim sCardHexData As String
        Dim sCardDecData As String
        Dim sCardFormat As String

        EnrollNumber = Val(tbEnrollNumber.Text)

        EnrollData.dwValidTempId = 0
        EnrollData.dwTempIdNumber = 0
        EnrollData.dwManager = 0
        EnrollData.dwValidCard = 1

        sCardHexData = tbCardNo.Text
        ' With the hex option on, the card box holds hex. An 8-character value is converted with
        ' format "0" and any other length with format "1"; otherwise the text is taken as decimal
        ' unchanged.
        If Common.gAppOptHexaCardFormat = "1" Then
            Select Case sCardHexData.Length 'Hexa Card Format
                Case 8  'Standard 125Khz
                    sCardFormat = "0"
                Case 16
                    sCardFormat = "1"
                Case Else
                    sCardFormat = "1"
            End Select
            sCardDecData = CardHolderCommonFunctions.ConvertCardNoHexToDecimal(sCardHexData, sCardFormat)
        Else
            sCardDecData = sCardHexData
        End If


        With tbCardNo
            ' The decimal length picks the encoding. Eight digits fill only the first card word,
            ' ten digits are split by ConvertMifareCardData into two words, and any other length
            ' leaves the card number 0 even though dwValidCard stays 1.
            Select Case sCardDecData.Length
                Case 8
                    EnrollData.dwCardData(0) = Convert125KhzCardData(sCardDecData)
                    EnrollData.dwCardData(1) = 0

                Case 10
                    dwCardData = ConvertMifareCardData(sCardDecData)
                    EnrollData.dwCardData(0) = dwCardData(0)
                    EnrollData.dwCardData(1) = dwCardData(1)

                Case Else
                    EnrollData.dwCardData(0) = 0
                    EnrollData.dwCardData(1) = 0
            End Select
        End With

        ' CheckState is 0 when unchecked, 1 when checked and 2 when indeterminate. Only 1 passes
        ' the copy tests below, so an indeterminate box stores a 2 flag but copies no template.
        EnrollData.dwValidFp1 = ceEnrFingerprint1.CheckState
        EnrollData.dwValidFp2 = ceEnrFingerprint2.CheckState

        If EnrollData.dwValidFp1 = 1 And teFingerprint1.Text <> "" Then
            Fp1Len = teFingerprint1.Text.Length
            ' The template text is decimal bytes written as 3-digit groups: "012255000" yields
            ' bytes 12, 255 and 0. A group above 255 throws an overflow on the Byte assignment.
            ' More than FP_SIZE_COM groups (4248 characters) runs past the array end.
            For i = 1 To Fp1Len Step 3 'Đọc byte data của 3 kí tự
                EnrollData.byFpData1(j) = CInt(Mid(teFingerprint1.Text, i, 3))
                j = j + 1
            Next
        End If

        j = 0
        If EnrollData.dwValidFp2 = 1 And teFingerprint2.Text <> "" Then
            Fp2Len = teFingerprint2.Text.Length
            For i = 1 To Fp2Len Step 3
                EnrollData.byFpData2(j) = CInt(Mid(teFingerprint2.Text, i, 3))
                j = j + 1
            Next
        End If
    End Sub

    Private Sub GetEnrollDataBatchFromControls()
    End Sub

    ''' <summary>
    ''' Returns False only when dwValidTempId is 1 and at least one of the manager, card or
    ''' fingerprint flags is also 1. Every other combination, including an all-zero record, returns
    ''' True.
    ''' </summary>
    Private Function EnrollDataIsValid() As Boolean
        If EnrollData.dwValidTempId = 1 And _
            (EnrollData.dwManager = 1 Or _
            EnrollData.dwValidCard = 1 Or _
            EnrollData.dwValidFp1 = 1 Or _
            EnrollData.dwValidFp2 = 1) _
        Then
            EnrollDataIsValid = False
        Else
            EnrollDataIsValid = True
        End If
    End Function

    ''' <summary>
    ''' Passes the device ID and flag straight to the control's EnableDevice. The delete routines
    ''' call it with False before changing a device and with True afterwards.
    ''' </summary>
    Public Function pubEnabeDevice(ByVal paDeviceID As Integer, ByRef Enable As Boolean) As Boolean
        pubEnabeDevice = AxSFC3KPC1.EnableDevice(paDeviceID, Enable)
    End Function

    ''' <summary>
    ''' Reads the control's last error number and returns it as text, so callers compare against
    ''' strings such as "0" and "501".
    ''' </summary>
    Public Function pubGetErrorCode() As String
        Dim ReturnCode As Integer

        AxSFC3KPC1.GetLastError(ReturnCode)
        pubGetErrorCode = ReturnCode

    End Function

    ''' <summary>
    ''' Any code not listed, including an empty or unparsable one, falls back to msg9000, the same
    ''' text as code 0.
    ''' </summary>
    Public Function pubGetErrorString(ByVal paErrorCode As String) As String
        Select Case paErrorCode
            Case 0
                pubGetErrorString = msg9000
            Case 1
                pubGetErrorString = msg9001
            Case 2
                pubGetErrorString = msg9002
            Case 3
                pubGetErrorString = msg9003
            Case 4
                pubGetErrorString = msg9004
            Case 5
                pubGetErrorString = msg9005
            Case 6
                pubGetErrorString = msg9006
            Case 7
                pubGetErrorString = msg9007
            Case 8
                pubGetErrorString = msg9008
            Case 101
                pubGetErrorString = msg9101
            Case 102
                pubGetErrorString = msg9102
            Case 103
                pubGetErrorString = msg9103
            Case 104
                pubGetErrorString = msg9104
            Case 105
                pubGetErrorString = msg9105
            Case 501
                pubGetErrorString = msg9501
            Case 502
                pubGetErrorString = msg9502
            Case 503
                pubGetErrorString = msg9503
            Case 504
                pubGetErrorString = msg9504
            Case Else
                pubGetErrorString = msg9000
        End Select

    End Function

    ''' <summary>
    ''' Builds the bits of myNum from the lowest upward, prepending "1" or "0" while 2^i is still no
    ''' greater than myNum, then left-pads to 32 characters. For 5 the bits collect as "1", "01",
    ''' "101", and the loop stops at 8 &gt; 5, giving 29 zeros followed by 101.
    ''' </summary>
    Public Function Dec2Bin(ByVal myNum) As String

        Dim i As Integer
        Dec2Bin = ""
        ' Values from 2^32 upward cannot fit in 32 bits and return the text "Too big" instead of
        ' digits.
        If myNum >= 4294967296.0# Then
            Dec2Bin = "Too big"
        Else
            ' The body runs once before the test, so 0 still yields one "0" bit and the result is
            ' 32 zeros.
            Do
                If (myNum And (2 ^ i)) = (2 ^ i) Then
                    Dec2Bin = "1" & Dec2Bin
                Else
                    Dec2Bin = "0" & Dec2Bin
                End If
                i = i + 1
            Loop While 2 ^ i <= myNum
            ' Prefixing 32 zeros and taking the last 32 characters pads short results and keeps
            ' the length fixed at 32.
            Dec2Bin = "00000000000000000000000000000000" & Dec2Bin
            Dec2Bin = Mid(Dec2Bin, Dec2Bin.Length - 31, 32)
        End If

    End Function

    'THIS FUNCTION ACCEPTS A STRING
    'OF 1's AND 0's AND RETURNS
    'AN INTEGRAL VALUE.
    ' Syntax "Bin2Dec("100")"
    Public Function Bin2Dec(ByVal Bin As String) As Long

        Dim Decim As Long, i As Integer
        Decim = 0
        For i = 1 To Len(Bin)
            ' Shifts the running value left one place and adds the next digit: "101" gives 1, then
            ' 2, then 5. An empty string returns 0, and a character that is not a digit makes CInt
            ' throw.
            Decim = (Decim * 2) + CInt(Mid(Bin, i, 1))
        Next i
        Bin2Dec = Decim

    End Function

#End Region

#Region "AC Terminal"

    ''' <summary>
    ''' Removes one enrollment from the enabled readers of the three listed models that carry the
    ''' given reader name, then reloads the employee's data on the form. Returns True unless a
    ''' device reported an error other than 0 or 501. A device that cannot be reached shows a
    ''' message but does not make the result False.
    ''' </summary>
    Public Function DeleteAdvEnrollData(ByVal paEnrollNumber As String, _
                                        ByVal paEmpId As String, _
                                        ByVal paEmpName As String, _
                                        ByVal paCardIdx As String, _
                                        ByVal paCardNumber As String, _
                                        ByVal paFingerprintDevice As String) As Boolean
        Dim sSQLcmd As String = ""
        Dim isSuccess As Boolean
        Dim FpReader As OleDb.OleDbDataReader
        Dim FpDeviceID As String = ""
        Dim FpDeviceName As String = ""
        Dim FpDeviceIP As String = ""
        Dim FpDevicePort As String = ""
        Dim FpEnrollNumber As Integer
        Dim returnUserCode As String
        Dim isValid As Boolean

        isSuccess = True
        DeleteAdvEnrollData = False
        Cursor.Current = Cursors.WaitCursor
        Using wdfAttendLog As New WaitDialogForm(msg9201 & " - " & paEmpId & " - " & paEmpName, _
                                                 msg0901 & " - " & _
                                                 itm9201 & "/" & itm9203, New Size(1200, 80))

            sSQLcmd = "SELECT * FROM System_Device_Reader_Fingerprint"
            ' Single quotes in the reader name are doubled so the name stays inside the N'...'
            ' literal.
            sSQLcmd = sSQLcmd & " WHERE ReaderEnable = N'1' AND " & _
                                "(FingerprintModel = N'" & itm2001 & "' OR " & _
                                "FingerprintModel = N'" & itm2002 & "' OR " & _
                                "FingerprintModel = N'" & itm2003 & "') AND " & _
                                "ReaderName = N'" & Replace(paFingerprintDevice, "'", "''") & "'"
            sSQLcmd = sSQLcmd & " ORDER BY FingerprintDeviceID ASC"
            FpReader = DatabaseHelper.cmdExcuteReader(sSQLcmd)
            While FpReader.Read()
                FpDeviceID = FpReader("FingerprintDeviceID").ToString
                FpDeviceName = FpReader("ReaderName").ToString
                FpDeviceIP = FpReader("FingerprintIP").ToString
                FpDevicePort = FpReader("FingerprintPort").ToString

                wdfAttendLog.Caption = msg9203 & " - " & paEmpId & " - " & paEmpName & " - " & FpDeviceName

                Application.DoEvents()

                ' Disconnecting before connecting drops any earlier session on this device ID, so
                ' ConnectTcpip starts fresh each time.
                AxSFC3KPC1.Disconnect(FpDeviceID)
                Dim ret As Boolean = AxSFC3KPC1.ConnectTcpip(FpDeviceID, FpDeviceIP, FpDevicePort, 0)

                If ret = True Then
                    AxSFC3KPC1.DotNET()

                    FpEnrollNumber = Val(paEnrollNumber)
                    ' The device is disabled while its data changes and re-enabled afterwards on
                    ' every connected path, including a failed delete.
                    isValid = pubEnabeDevice(FpDeviceID, False)

                    isValid = AxSFC3KPC1.DeleteEnrollData(FpDeviceID, Val(FpEnrollNumber))
                    If (isValid = False) Then
                        returnUserCode = pubGetErrorCode()

                        ' Codes 0 and 501 are accepted silently, so they neither raise a message
                        ' nor clear isSuccess; any other code does both.
                        If returnUserCode <> "0" And returnUserCode <> "501" Then
                            isSuccess = False
                            MsgBox(pubGetErrorString(returnUserCode) & vbCr & vbCr & _
                                    lbEnrEmployeeID.Text & ": " & paEmpId & vbCr & _
                                    lbEnrName.Text & ": " & paEmpName & vbCr & vbCr & _
                                    FpDeviceName, _
                                    MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                                    "VantagePoint")
                        End If

                    End If

                    isValid = pubEnabeDevice(FpDeviceID, True)
                    AxSFC3KPC1.Disconnect(FpDeviceID)

                Else
                    AxSFC3KPC1.Disconnect(FpDeviceID)
                    MsgBox(msg1612 & vbCr & vbCr & FpDeviceName, _
                                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                                "VantagePoint")

                    Cursor.Current = Cursors.Default
                End If

            End While
            FpReader.Close()
            ' Runs after the device loop, even when no reader matched, so the form always reflects
            ' the data after the delete.
            LoadFingerprintData(paEmpId, paCardIdx, paCardNumber)

            Cursor.Current = Cursors.Default

            If isSuccess = True Then
                DeleteAdvEnrollData = True
            End If
        End Using

    End Function


    ''' <summary>
    ''' Same sequence as DeleteAdvEnrollData, without the reader-name filter. The enrollment is
    ''' removed from every enabled reader of the three listed models, in device-ID order.
    ''' </summary>
    Public Function DeleteEnrollData(ByVal paEnrollNumber As String, _
                                     ByVal paEmpId As String, _
                                     ByVal paEmpName As String, _
                                     ByVal paCardIdx As String, _
                                     ByVal paCardNumber As String) As Boolean
        Dim sSQLcmd As String = ""
        Dim isSuccess As Boolean
        Dim FpReader As OleDb.OleDbDataReader
        Dim FpDeviceID As String = ""
        Dim FpDeviceName As String = ""
        Dim FpDeviceIP As String = ""
        Dim FpDevicePort As String = ""
        Dim FpEnrollNumber As Integer
        Dim returnUserCode As String
        Dim isValid As Boolean

        isSuccess = True
        DeleteEnrollData = False
        Cursor.Current = Cursors.WaitCursor

        Using wdfAttendLog As New WaitDialogForm(msg9201 & " - " & paEmpId & " - " & paEmpName, _
                                                 msg0901 & " - " & _
                                                 itm9201 & "/" & itm9203, New Size(1200, 80))
            sSQLcmd = "SELECT * FROM System_Device_Reader_Fingerprint"
            sSQLcmd = sSQLcmd & " WHERE ReaderEnable = N'1' AND " & _
                                "(FingerprintModel = N'" & itm2001 & "' OR " & _
                                "FingerprintModel = N'" & itm2002 & "' OR " & _
                                "FingerprintModel = N'" & itm2003 & "')"
            sSQLcmd = sSQLcmd & " ORDER BY FingerprintDeviceID ASC"
            FpReader = DatabaseHelper.cmdExcuteReader(sSQLcmd)
            While FpReader.Read()
                FpDeviceID = FpReader("FingerprintDeviceID").ToString
                FpDeviceName = FpReader("ReaderName").ToString
                FpDeviceIP = FpReader("FingerprintIP").ToString
                FpDevicePort = FpReader("FingerprintPort").ToString
                wdfAttendLog.Caption = msg9203 & " - " & paEmpId & " - " & paEmpName & " - " & FpDeviceName

                Application.DoEvents()

                AxSFC3KPC1.Disconnect(FpDeviceID)
                Dim ret As Boolean = AxSFC3KPC1.ConnectTcpip(FpDeviceID, FpDeviceIP, FpDevicePort, 0)

                If ret = True Then
                    AxSFC3KPC1.DotNET()

                    FpEnrollNumber = Val(paEnrollNumber)

                    isValid = pubEnabeDevice(FpDeviceID, False)
                    isValid = AxSFC3KPC1.DeleteEnrollData(FpDeviceID, Val(FpEnrollNumber))
                    If (isValid = False) Then
                        returnUserCode = pubGetErrorCode()

                        If returnUserCode <> "0" And returnUserCode <> "501" Then
                            isSuccess = False
                            MsgBox(pubGetErrorString(returnUserCode) & vbCr & vbCr & _
                                    lbEnrEmployeeID.Text & ": " & paEmpId & vbCr & _
                                    lbEnrName.Text & ": " & paEmpName & vbCr & vbCr & _
                                    FpDeviceName, _
                                    MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                                    "VantagePoint")
                        End If

                    End If

                    isValid = pubEnabeDevice(FpDeviceID, True)
                    AxSFC3KPC1.Disconnect(FpDeviceID)

                Else
                    AxSFC3KPC1.Disconnect(FpDeviceID)

                    MsgBox(msg1612 & vbCr & vbCr & FpDeviceName, _
                                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                                "VantagePoint")

                    Cursor.Current = Cursors.Default
                End If

            End While
            FpReader.Close()
            LoadFingerprintData(paEmpId, paCardIdx, paCardNumber)

            Cursor.Current = Cursors.Default


            If isSuccess = True Then
                DeleteEnrollData = True
            End If
        End Using

    End Function

    ''' <summary>
    ''' Pushes stored enrollments to readers in a three-level loop. For each selected device it runs
    ''' mBatchCardHolderSQL, and for each person it sends every row of Data_Person_Fingerprint_TSG
    ''' through SetEnrollData. For the named-device choice the query skips the model filter and the
    ''' ordering.
    ''' </summary>
    Public Function SetAllEnrollData() As Boolean
        Dim sSQLcmd As String = ""
        Dim isSuccess As Boolean
        Dim AllFingerprintDeviceSuccess As Boolean
        Dim FpReader As OleDb.OleDbDataReader
        Dim PersonReader As OleDb.OleDbDataReader
        Dim FpDeviceID As String = ""
        Dim FpDeviceName As String = ""
        Dim FpDeviceIP As String = ""
        Dim FpDevicePort As String = ""
        Dim PersonId As String = ""
        Dim PersonLastName As String = ""
        Dim CardNumber As String = ""
        Dim EnrollNo As String = ""
        Dim CardIdx As String = ""
        Dim CardIDRF As String = ""

        isSuccess = True
        AllFingerprintDeviceSuccess = True
        SetAllEnrollData = False
        Cursor.Current = Cursors.WaitCursor

        Using wdfAttendLog As New WaitDialogForm(msg9201, _
                                                 msg0901 & " - " & _
                                                 itm9201 & "/" & itm9203, New Size(1200, 80))
            If cbeFingerprintDeviceBatch.Text = itmAll Then
                sSQLcmd = "SELECT * FROM System_Device_Reader_Fingerprint"
                sSQLcmd = sSQLcmd & " WHERE ReaderEnable = N'1' AND " & _
                    "(FingerprintModel = N'" & itm2001 & "' OR " & _
                    "FingerprintModel = N'" & itm2002 & "' OR " & _
                    "FingerprintModel = N'" & itm2003 & "')"
                sSQLcmd = sSQLcmd & " ORDER BY FingerprintDeviceID ASC"
            Else
                sSQLcmd = "SELECT * FROM System_Device_Reader_Fingerprint"
                sSQLcmd = sSQLcmd & " WHERE ReaderEnable = N'1' AND ReaderName = N'" & Replace(cbeFingerprintDeviceBatch.Text, "'", "''") & "'"
            End If

            Dim intCounter As Integer = 0
            FpReader = DatabaseHelper.cmdExcuteReader(sSQLcmd)
            While FpReader.Read()
                FpDeviceID = FpReader("FingerprintDeviceID").ToString
                FpDeviceName = FpReader("ReaderName").ToString
                FpDeviceIP = FpReader("FingerprintIP").ToString
                FpDevicePort = FpReader("FingerprintPort").ToString

                ' The counter restarts per device, so the caption shows how many fingerprint rows
                ' have been sent to the current device.
                intCounter = 0
                ' A fresh person reader is opened for every device because each pass of the outer
                ' loop reads the full person list from the start.
                PersonReader = DatabaseHelper.cmdExcuteReader(mBatchCardHolderSQL)
                While PersonReader.Read()

                    PersonId = PersonReader("PersonID").ToString
                    ' CardNumber is first set from PersonID too. The caption below therefore shows
                    ' the person ID until a fingerprint row replaces it.
                    CardNumber = PersonReader("PersonID").ToString
                    PersonLastName = PersonReader("PersonLastName").ToString
                    wdfAttendLog.Caption = msg9201 & " - " & FpDeviceName & " - " & CardNumber & " - " & PersonLastName

                    sSQLcmd = "SELECT * FROM Data_Person_Fingerprint_TSG"
                    sSQLcmd = sSQLcmd & " WHERE PersonID = N'" & Replace(PersonId, "'", "''") & "'"

                    Dim FpPerIdReader As OleDb.OleDbDataReader = DatabaseHelper.cmdExcuteReader(sSQLcmd)
                    While FpPerIdReader.Read()
                        CardNumber = FpPerIdReader("PersonID").ToString
                        CardIDRF = FpPerIdReader("IDRF").ToString
                        CardIdx = FpPerIdReader("IDIndex").ToString
                        EnrollNo = FpPerIdReader("EnrollNo").ToString
                        ' The last name is looked up again from Data_Person by PersonID rather
                        ' than taken from the batch query row.
                        PersonLastName = CyteTecon.CommonFunctions.getFieldValue("PersonLastName", "Data_Person", "PersonID", CardNumber)
                        intCounter = intCounter + 1
                        wdfAttendLog.Caption = msg9202 & " - " & FpDeviceName & _
                                                " (" & intCounter & ") - " & _
                                                CardNumber & " - " & PersonLastName

                        'Doc template tu DB
                        LoadFingerprintData(CardNumber, CardIdx, CardIDRF)

                        'nhap du lieu vao may enroll
                        AllFingerprintDeviceSuccess = SetEnrollData(CardNumber, CardIdx, CardIDRF, EnrollNo, FpDeviceName)

                        ' AllFingerprintDeviceSuccess only holds the latest call's result, while
                        ' isSuccess latches False, so one failure anywhere fails the whole run.
                        If (AllFingerprintDeviceSuccess = False) Then
                            isSuccess = False
                        End If

                        ' Letting messages run after each row keeps the wait dialog's caption
                        ' updating during long batches.
                        Application.DoEvents()
                    End While
                    FpPerIdReader.Close()

                End While
                PersonReader.Close()

            End While
            FpReader.Close()

            ' The loop called LoadFingerprintData for other people, so the form is put back to the
            ' employee held in the mEmp fields and that employee's data is reloaded.
            tbEmployeeID.Text = mEmpID
            tbName.Text = mEmpName
            tbCardNo.Text = mEmpIDRF
            tbIDIndex.Text = mEmpIDX
            tbEnrollNumber.Text = mEmpEnrNumber
            LoadFingerprintData(mEmpID, mEmpIDX, mEmpIDRF)
            Cursor.Current = Cursors.Default

            ' True only when every SetEnrollData call succeeded.
            SetAllEnrollData = isSuccess
        End Using

    End Function

    ''' <summary>
    ''' Wipes all enrollment data on each selected reader with EmptyEnrollData, using the same
    ''' device choice as SetAllEnrollData. Returns False if any reachable device reported an error
    ''' other than 0 or 501.
    ''' </summary>
    Public Function DeleteAllEnrollData() As Boolean
        Dim sSQLcmd As String = ""
        Dim isSuccess As Boolean
        Dim isValid As Boolean
        Dim FpReader As OleDb.OleDbDataReader
        Dim FpDeviceID As String = ""
        Dim FpDeviceName As String = ""
        Dim FpDeviceIP As String = ""
        Dim FpDevicePort As String = ""
        Dim returnUserCode As String

        isSuccess = True
        DeleteAllEnrollData = False
        Cursor.Current = Cursors.WaitCursor

        Using wdfAttendLog As New WaitDialogForm(msg9203, _
                                                 msg0901 & " - " & _
                                                 itm9201 & "/" & itm9203, New Size(1200, 80))

            ''Select device by Batch Configuration setting
            If cbeFingerprintDeviceBatch.Text = itmAll Then
                sSQLcmd = "SELECT * FROM System_Device_Reader_Fingerprint"
                sSQLcmd = sSQLcmd & " WHERE ReaderEnable = N'1' AND " & _
                    "(FingerprintModel = N'" & itm2001 & "' OR " & _
                    "FingerprintModel = N'" & itm2002 & "' OR " & _
                    "FingerprintModel = N'" & itm2003 & "')"
                sSQLcmd = sSQLcmd & " ORDER BY FingerprintDeviceID ASC"
            Else
                sSQLcmd = "SELECT * FROM System_Device_Reader_Fingerprint"
                sSQLcmd = sSQLcmd & " WHERE ReaderEnable = N'1' AND ReaderName = N'" & Replace(cbeFingerprintDeviceBatch.Text, "'", "''") & "'"
            End If

            FpReader = DatabaseHelper.cmdExcuteReader(sSQLcmd)
            While FpReader.Read()
                FpDeviceID = FpReader("FingerprintDeviceID").ToString
                FpDeviceName = FpReader("ReaderName").ToString
                FpDeviceIP = FpReader("FingerprintIP").ToString
                FpDevicePort = FpReader("FingerprintPort").ToString

                wdfAttendLog.Caption = msg9203 & " - " & FpDeviceName
                Application.DoEvents()

                AxSFC3KPC1.Disconnect(FpDeviceID)
                Dim ret As Boolean = AxSFC3KPC1.ConnectTcpip(FpDeviceID, FpDeviceIP, FpDevicePort, 0)

                ' On a failed connection Continue While skips the enable, empty and disable steps,
                ' so an unreachable device is reported but is never touched and does not clear
                ' isSuccess.
                If ret = True Then
                    AxSFC3KPC1.DotNET()
                Else
                    AxSFC3KPC1.Disconnect(FpDeviceID)
                    MsgBox(msg1612 & vbCr & vbCr & FpDeviceName, _
                                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                                "VantagePoint")

                    Cursor.Current = Cursors.Default
                    Continue While
                End If

                isValid = pubEnabeDevice(FpDeviceID, False)
                ' EmptyEnrollData takes only the device ID, so it clears everything on that device
                ' rather than one enroll number.
                isValid = AxSFC3KPC1.EmptyEnrollData(FpDeviceID)
                If (isValid = False) Then
                    returnUserCode = pubGetErrorCode()

                    If returnUserCode <> "0" And returnUserCode <> "501" Then
                        isSuccess = False
                        ' Unlike the single deletes, this error message shows only the reader
                        ' name, with the information icon.
                        MsgBox(pubGetErrorString(returnUserCode) & vbCr & vbCr & FpDeviceName, _
                                MsgBoxStyle.Information + MsgBoxStyle.OkOnly, _
                                "VantagePoint")
                    End If
                End If

                isValid = pubEnabeDevice(FpDeviceID, True)
                AxSFC3KPC1.Disconnect(FpDeviceID)

            End While
            FpReader.Close()

            DeleteAllEnrollData = isSuccess
            Cursor.Current = Cursors.Default
        End Using

    End Function
#End Region


End Class
