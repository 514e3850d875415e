' Defines the row-holder classes the form uses for searched data, access rights and imported card
' holders, reads card numbers into the card-holder text boxes, and queues card-holder registration
' commands for biometric devices. Card numbers arrive in two ways: the SerialPort1.DataReceived
' handler parses a reader frame whose layout is chosen by strDatFormat, and ReadUnionCommunityCard
' polls a smart-card device through the UCBioAPI SDK. Both turn the raw bytes into a decimal or
' text card string and put it into a card-number text box. The three RegisterCardHolderDataTo
' methods follow one pattern: find this PC's IPv4 address, read the enabled rows of a device
' table, and call CyteTecon.CommunicationFunctions.InsertUploadDataToDevice once per row with a
' register or delete command.
Imports UNIONCOMM.SDK.UCBioBSP
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Imaging
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.OleDb
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Net
Imports System.Threading
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaration"
    ''' <summary>
    ''' Plain holder of a type tag and three data strings. The constructor writes the backing fields
    ''' directly, and each property reads and writes them with no checks, so null or empty values
    ''' pass through unchanged.
    ''' </summary>
    Class SearchedDataList
        Private MystrType As String
        Private MystrData1 As String
        Private MystrData2 As String
        Private MystrData3 As String
        Public Sub New(ByVal strType As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String)
            MystrType = strType
            MystrData1 = strData1
            MystrData2 = strData2
            MystrData3 = strData3
        End Sub
        Property strType As String
            Get
                Return MystrType
            End Get
            Set(ByVal value As String)
                MystrType = value
            End Set
        End Property
        Property strData1 As String
            Get
                Return MystrData1
            End Get
            Set(ByVal value As String)
                MystrData1 = value
            End Set
        End Property
        Property strData2 As String
            Get
                Return MystrData2
            End Get
            Set(ByVal value As String)
                MystrData2 = value
            End Set
        End Property
        Property strData3 As String
            Get
                Return MystrData3
            End Get
            Set(ByVal value As String)
                MystrData3 = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holder for one access-right entry of a person: door, time schedule, area, floor and the
    ''' access-right name. The constructor goes through the property setters, which only store the
    ''' value.
    ''' </summary>
    Class RegisteredPersonAccessRightList
        Private _strDoorName As String
        Private _strTimescheduleName As String
        Private _strAreaName As String
        Private _strFloorName As String
        Private _strAccessRightName As String
        Public Sub New(ByVal strDoorName As String, ByVal strTimescheduleName As String, ByVal strAreaName As String, ByVal strFloorName As String, ByVal strAccessRightName As String)
            Me.strDoorName = strDoorName
            Me.strTimescheduleName = strTimescheduleName
            Me.strAreaName = strAreaName
            Me.strFloorName = strFloorName
            Me.strAccessRightName = strAccessRightName
        End Sub
        Property strDoorName As String
            Get
                Return _strDoorName
            End Get
            Set(ByVal value As String)
                _strDoorName = value
            End Set
        End Property
        Property strTimescheduleName As String
            Get
                Return _strTimescheduleName
            End Get
            Set(ByVal value As String)
                _strTimescheduleName = value
            End Set
        End Property
        Property strAreaName As String
            Get
                Return _strAreaName
            End Get
            Set(ByVal value As String)
                _strAreaName = value
            End Set
        End Property
        Property strFloorName As String
            Get
                Return _strFloorName
            End Get
            Set(ByVal value As String)
                _strFloorName = value
            End Set
        End Property
        Property strAccessRightName As String
            Get
                Return _strAccessRightName
            End Get
            Set(ByVal value As String)
                _strAccessRightName = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Has the same door, schedule, area and floor values as RegisteredPersonAccessRightList,
    ''' without the access-right name. The constructor parameters strAreaName and strFloorName are
    ''' stored in DoorLocationArea and DoorLocationFloor.
    ''' </summary>
    Class RegisteredAccessRightList
        Private _DoorName As String
        Private _TimescheduleName As String
        Private _DoorLocationArea As String
        Private _DoorLocationFloor As String
        Public Sub New(ByVal strDoorName As String, ByVal strTimescheduleName As String, ByVal strAreaName As String, ByVal strFloorName As String)
            Me.DoorName = strDoorName
            Me.TimescheduleName = strTimescheduleName
            Me.DoorLocationArea = strAreaName
            Me.DoorLocationFloor = strFloorName
        End Sub
        Property DoorName As String
            Get
                Return _DoorName
            End Get
            Set(ByVal value As String)
                _DoorName = value
            End Set
        End Property
        Property TimescheduleName As String
            Get
                Return _TimescheduleName
            End Get
            Set(ByVal value As String)
                _TimescheduleName = value
            End Set
        End Property
        Property DoorLocationArea As String
            Get
                Return _DoorLocationArea
            End Get
            Set(ByVal value As String)
                _DoorLocationArea = value
            End Set
        End Property
        Property DoorLocationFloor As String
            Get
                Return _DoorLocationFloor
            End Get
            Set(ByVal value As String)
                _DoorLocationFloor = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Adds five more strings to the RegisteredAccessRightList fields, and all of them are kept as
    ''' text. Any numeric meaning of AccessMode or the level values depends on the code that fills
    ''' and reads them.
    ''' </summary>
    Class RegisteredAccessRightListNew
        Private _DoorName As String
        Private _TimescheduleName As String
        Private _DoorLocationArea As String
        Private _DoorLocationFloor As String
        Private _AdvancedEnable As String
        Private _AccessMode As String
        Private _AccessModeLevel As String
        Private _AccessLevel As String
        Private _AccessPINLevel As String
        ''' <summary>
        ''' The nine arguments follow the order of the properties below, and all are Strings, so
        ''' swapping two at a call site still compiles.
        ''' </summary>
        Public Sub New(ByVal strDoorName As String, ByVal strTimescheduleName As String, ByVal strAreaName As String, ByVal strFloorName As String, ByVal strAdvancedEnable As String, ByVal strAccessMode As String, ByVal strAccessModeLevel As String, ByVal strAccessLevel As String, ByVal strAccessPINLevel As String)
            Me.DoorName = strDoorName
            Me.TimescheduleName = strTimescheduleName
            Me.DoorLocationArea = strAreaName
            Me.DoorLocationFloor = strFloorName
            Me.AdvancedEnable = strAdvancedEnable
            Me.AccessMode = strAccessMode
            Me.AccessModeLevel = strAccessModeLevel
            Me.AccessLevel = strAccessLevel
            Me.AccessPINLevel = strAccessPINLevel
        End Sub
        Property DoorName As String
            Get
                Return _DoorName
            End Get
            Set(ByVal value As String)
                _DoorName = value
            End Set
        End Property
        Property TimescheduleName As String
            Get
                Return _TimescheduleName
            End Get
            Set(ByVal value As String)
                _TimescheduleName = value
            End Set
        End Property
        Property DoorLocationArea As String
            Get
                Return _DoorLocationArea
            End Get
            Set(ByVal value As String)
                _DoorLocationArea = value
            End Set
        End Property
        Property DoorLocationFloor As String
            Get
                Return _DoorLocationFloor
            End Get
            Set(ByVal value As String)
                _DoorLocationFloor = value
            End Set
        End Property
        Property AdvancedEnable As String
            Get
                Return _AdvancedEnable
            End Get
            Set(ByVal value As String)
                _AdvancedEnable = value
            End Set
        End Property
        Property AccessMode As String
            Get
                Return _AccessMode
            End Get
            Set(ByVal value As String)
                _AccessMode = value
            End Set
        End Property
        Property AccessModeLevel As String
            Get
                Return _AccessModeLevel
            End Get
            Set(ByVal value As String)
                _AccessModeLevel = value
            End Set
        End Property
        Property AccessLevel As String
            Get
                Return _AccessLevel
            End Get
            Set(ByVal value As String)
                _AccessLevel = value
            End Set
        End Property
        Property AccessPINLevel As String
            Get
                Return _AccessPINLevel
            End Get
            Set(ByVal value As String)
                _AccessPINLevel = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Door-only holder with name, area and floor, and no schedule.
    ''' </summary>
    Class AccessRightDoorList
        Private _DoorName As String
        Private _DoorLocationArea As String
        Private _DoorLocationFloor As String
        Public Sub New(ByVal strDoorName As String, ByVal strAreaName As String, ByVal strFloorName As String)
            Me.DoorName = strDoorName
            Me.DoorLocationArea = strAreaName
            Me.DoorLocationFloor = strFloorName
        End Sub
        Property DoorName As String
            Get
                Return _DoorName
            End Get
            Set(ByVal value As String)
                _DoorName = value
            End Set
        End Property
        Property DoorLocationArea As String
            Get
                Return _DoorLocationArea
            End Get
            Set(ByVal value As String)
                _DoorLocationArea = value
            End Set
        End Property
        Property DoorLocationFloor As String
            Get
                Return _DoorLocationFloor
            End Get
            Set(ByVal value As String)
                _DoorLocationFloor = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Single-value holder for a time schedule name.
    ''' </summary>
    Class AccessRightTimescheduleList
        Private _TimescheduleName As String
        Public Sub New(ByVal strTimescheduleName As String)
            Me.TimescheduleName = strTimescheduleName
        End Sub
        Property TimescheduleName As String
            Get
                Return _TimescheduleName
            End Get
            Set(ByVal value As String)
                _TimescheduleName = value
            End Set
        End Property
    End Class
#End Region

    'Fingerprint Devices
#Region "Fingerprint Devices"
#End Region

    'Card Registration
#Region "Card Registration"
    ''' <summary>
    ''' Reads one card frame from SerialPort1 and turns it into a card string for tbPersonCardNo1,
    ''' with strDatFormat picking the frame layout. Values other than "1", "2", "3", "5" and "6"
    ''' leave the port unread. DataReceived is raised on a secondary thread, and each result is
    ''' passed to UpdateTextBox rather than assigned to the control here.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' This 20-byte buffer is large enough for the longest fixed frame. The HID and LEGIC
        ' branches replace it with their own arrays.
        Dim rfid1(19) As Byte
        Dim CardSerial As String
        Dim FC As String
        Dim CNumber As String
        Dim FinalFC As String
        Dim FinalCNO As String
        Dim i As Integer
        Dim CardCSN As String

        'EM4102
        If strDatFormat = "1" Then '"0000000C1390"
            ' Eight characters, then CR and LF: the ten bytes read.
            SerialPort1.Read(rfid1, 0, 10)
            ' rfid1 is newly allocated and zeroed on each call. If Read returns fewer than ten
            ' bytes, the CR LF check at positions 8 and 9 fails and nothing is written.
            If rfid1(8) = 13 And rfid1(9) = 10 Then
                CardSerial = Chr(rfid1(0)) + Chr(rfid1(1)) + Chr(rfid1(2)) + Chr(rfid1(3)) + Chr(rfid1(4)) + Chr(rfid1(5)) + Chr(rfid1(6)) + Chr(rfid1(7))
                UpdateTextBox(tbPersonCardNo1, CardSerial)
            Else
            End If

            'EM4001
        ElseIf strDatFormat = "2" Then '"2C13900900"
            ' The frame is 20 bytes long: byte 0 must be 2 and byte 19 must be 3 (STX and ETX),
            ' with the character "D" at byte 1. Bytes 2 to 5 and bytes 6 to 17 are taken as two
            ' character groups.
            SerialPort1.Read(rfid1, 0, 20)
            If rfid1(0) = 2 And Chr(rfid1(1)) = "D" And rfid1(19) = 3 Then
                FC = Chr(rfid1(2)) & Chr(rfid1(3)) & Chr(rfid1(4)) & Chr(rfid1(5))
                CNumber = Chr(rfid1(6)) & Chr(rfid1(7)) & Chr(rfid1(8)) & Chr(rfid1(9)) & Chr(rfid1(10)) & Chr(rfid1(11)) & Chr(rfid1(12)) & Chr(rfid1(13)) & Chr(rfid1(14)) & Chr(rfid1(15)) & Chr(rfid1(16)) & Chr(rfid1(17))
                ' Both character groups go through baseN2dec with the radix argument 16. The
                ' results are then padded with zeros on the left to 5 and 15 characters.
                FinalFC = baseN2dec(FC, 16)
                FinalCNO = baseN2dec(CNumber, 16)
                ' Padding only adds characters, so a result longer than the width is kept whole.
                ' For example, a result of "768" gets two passes of the loop and becomes "00768".
                If FinalFC.Length <> 5 Then
                    For i = 1 To (5 - FinalFC.Length)
                        ' Concatenating the integer 0 with a string puts the character "0" in
                        ' front.
                        FinalFC = 0 & FinalFC
                    Next
                End If
                If FinalCNO.Length <> 15 Then
                    For i = 1 To (15 - FinalCNO.Length)
                        FinalCNO = 0 & FinalCNO
                    Next
                End If
                ' The box gets the padded first group followed by the padded second group, which
                ' is 20 characters when neither result exceeded its width.
                UpdateTextBox(tbPersonCardNo1, FinalFC & FinalCNO)
            End If

            'Mifare
        ElseIf strDatFormat = "3" Then
            ' The frame is 10 bytes long, with 2 at byte 0 and 3 at byte 9. Bytes 1 to 8 carry the
            ' serial.
            SerialPort1.Read(rfid1, 0, 10)
            If rfid1(0) = 2 And rfid1(9) = 3 Then
                ' When the upper four serial bytes are zero, the serial fits in 32 bits and is
                ' shown as decimal. Otherwise all eight bytes are shown as 16 hex digits.
                If rfid1(1) = 0 And rfid1(2) = 0 And rfid1(3) = 0 And rfid1(4) = 0 Then
                    ' Each IIf adds a leading zero to single-digit Hex output, so every byte gives
                    ' two characters. For example, bytes 00 00 01 0A give "0000010A", and ToUInt32
                    ' with base 16 turns that into 266.
                    CardCSN = IIf(Hex(rfid1(5)).Length = 1, "0" & Hex(rfid1(5)), Hex(rfid1(5))) & IIf(Hex(rfid1(6)).Length = 1, "0" & Hex(rfid1(6)), Hex(rfid1(6))) & IIf(Hex(rfid1(7)).Length = 1, "0" & Hex(rfid1(7)), Hex(rfid1(7))) & IIf(Hex(rfid1(8)).Length = 1, "0" & Hex(rfid1(8)), Hex(rfid1(8)))
                    ' The unsigned value is stored in the String CardSerial as its decimal text.
                    CardSerial = Convert.ToUInt32(CardCSN, 16)
                    UpdateTextBox(tbPersonCardNo1, CardSerial)
                Else
                    ' Bytes 1 to 8 are padded to two hex digits each in the same way and kept as
                    ' hex text with no conversion.
                    CardSerial = IIf(Hex(rfid1(1)).Length = 1, "0" & Hex(rfid1(1)), Hex(rfid1(1))) & IIf(Hex(rfid1(2)).Length = 1, "0" & Hex(rfid1(2)), Hex(rfid1(2))) & IIf(Hex(rfid1(3)).Length = 1, "0" & Hex(rfid1(3)), Hex(rfid1(3))) & IIf(Hex(rfid1(4)).Length = 1, "0" & Hex(rfid1(4)), Hex(rfid1(4))) & IIf(Hex(rfid1(5)).Length = 1, "0" & Hex(rfid1(5)), Hex(rfid1(5))) & IIf(Hex(rfid1(6)).Length = 1, "0" & Hex(rfid1(6)), Hex(rfid1(6))) & IIf(Hex(rfid1(7)).Length = 1, "0" & Hex(rfid1(7)), Hex(rfid1(7))) & IIf(Hex(rfid1(8)).Length = 1, "0" & Hex(rfid1(8)), Hex(rfid1(8)))
                    UpdateTextBox(tbPersonCardNo1, CardSerial)
                End If
            End If

            'HID
        ElseIf strDatFormat = "5" Then

            ' The loop keeps reading until ten bytes have arrived, because one Read call may
            ' return only part of the frame.
            Const bSize As Integer = 10
            Dim rfid2(bSize - 1) As Byte
            Dim myTotread As Integer
            Dim totRead As Integer
            Dim counter As Integer
            Dim myReadB As Integer

            myTotread = bSize  'MyBlockSize

            Try
                Do
                    ' Each Read fills the buffer from offset totRead and asks only for the bytes
                    ' still missing. The loop also stops when a Read returns zero.
                    myReadB = SerialPort1.Read(rfid2, totRead, myTotread)
                    totRead += myReadB
                    myTotread -= myReadB
                    counter += myReadB
                Loop Until myTotread <= 0 Or myReadB <= 0
            Catch tmex As TimeoutException
                ' On a read timeout the buffer is cut down to the bytes received so far; counter
                ' always equals totRead.
                ReDim Preserve rfid2(counter - 1)
            End Try

            rfid1 = rfid2

            ' Bytes 4 and 5, and bytes 6 and 7, each form a 16-bit value with the first byte high.
            ' Each value is shown as a five-digit decimal group. For example, 01 2C and 00 0A give
            ' "00300" and "00010", so the card string is "0030000010".
            If rfid1(0) = 2 And rfid1(9) = 3 Then
                Dim tmp As String
                Dim tmp8 As String
                ' Right("00" & Hex(b), 2) pads each byte to two hex digits, giving four digits per
                ' group.
                tmp = Microsoft.VisualBasic.Right("00" & Hex(rfid1(4)), 2) & Microsoft.VisualBasic.Right("00" & Hex(rfid1(5)), 2)
                tmp8 = Microsoft.VisualBasic.Right("00" & Hex(rfid1(6)), 2) & Microsoft.VisualBasic.Right("00" & Hex(rfid1(7)), 2)
                ' tmp is a String, so the UInt32 result is stored back as its decimal text.
                tmp = Convert.ToUInt32(tmp, 16)
                tmp8 = Convert.ToUInt32(tmp8, 16)
                ' Right with "00000" pads each group to five digits. A 16-bit value is at most
                ' 65535, so nothing is cut off.
                CardSerial = Microsoft.VisualBasic.Right("00000" & tmp, 5) & Microsoft.VisualBasic.Right("00000" & tmp8, 5)
                UpdateTextBox(tbPersonCardNo1, CardSerial)

            End If

            'LEGIC
        ElseIf strDatFormat = "6" Then '"020101030102010201030400"

            ' Uses the same accumulating read as the HID branch, here for a 13-byte frame.
            Const bSize1 As Integer = 13
            Dim rfid3(bSize1 - 1) As Byte
            Dim myTotread As Integer
            Dim totRead As Integer
            Dim counter As Integer
            Dim myReadB As Integer

            myTotread = bSize1  'MyBlockSize

            Try
                Do
                    myReadB = SerialPort1.Read(rfid3, totRead, myTotread)
                    totRead += myReadB
                    myTotread -= myReadB
                    counter += myReadB
                Loop Until myTotread <= 0 Or myReadB <= 0
            Catch tmex As TimeoutException
                ReDim Preserve rfid3(counter - 1)
            End Try

            rfid1 = rfid3

            ' The frame has 2 at byte 0 and 3 at byte 11. The ten bytes between them are taken as
            ' characters, one per byte, with no conversion.
            If rfid1(0) = 2 And rfid1(11) = 3 Then
                CardSerial = ""
                For i = 1 To 10
                    CardSerial = CardSerial & Chr(rfid1(i))
                Next
                UpdateTextBox(tbPersonCardNo1, CardSerial)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads the 4-byte serial of a card on the SDK reader and writes it as ten decimal digits. The
    ''' target is tbPersonCardNo1New when m_AccessGroupFuncEnable is True, otherwise
    ''' tbPersonCardNo1.
    ''' </summary>
    Private Sub ReadUnionCommunityCard()
        Dim CardSerial As String
        Dim CardSerialFormatted As String = "0000000000"

        If m_AccessGroupFuncEnable = True Then
            ' The target box is cleared first, and DoEvents lets it repaint before the blocking
            ' device calls.
            tbPersonCardNo1New.Text = ""
        Else
            tbPersonCardNo1.Text = ""
        End If
        Application.DoEvents()

        Dim Rvalue As UInt32
        ' A new UCBioAPI and SmartCard pair is created on each call and stored in the fields
        ' m_UCBioAPI and m_SmartCard.
        m_UCBioAPI = New UCBioAPI()
        m_SmartCard = New UCBioAPI.SmartCard(m_UCBioAPI)

        'Initialize Device
        m_UCBioAPI.CloseDevice(CShort("&HFF"))
        ' CloseDevice is called just before this, so OpenDevice starts from a closed device even
        ' if an earlier call left it open. Any non-zero return counts as failure: the device is
        ' closed again and the method exits, leaving the box empty.
        Rvalue = m_UCBioAPI.OpenDevice(CShort("&HFF"))

        If 0 <> Rvalue Then
            m_UCBioAPI.CloseDevice(CShort("&HFF"))
            MsgBox("Failed to open device!", MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        ' A failed RF power-on is only reported, and the method still tries to read the card.
        Rvalue = m_SmartCard.RFPowerOn()
        If 0 <> Rvalue Then
            MsgBox("Failed to RFPowerOn!", MsgBoxStyle.Exclamation, "VantagePoint")
        End If

        ' ReadData starts as four zero bytes for ReadSerial to fill, and the LED mode is passed as
        ' the value 1 cast to the enum.
        Dim ReadData() As Byte = New Byte(4 - 1) {0, 0, 0, 0}
        Rvalue = m_SmartCard.ReadSerial(ReadData, CType(1, UCBioAPI.SmartCard.LED_MODE))
        ' On a failed read, a message shows zeros. CardSerialFormatted keeps its initial
        ' "0000000000", which is still written to the box at the end.
        If 0 <> Rvalue Then
            MsgBox(String.Format("00 00 00 00"), MsgBoxStyle.Exclamation, "VantagePoint")
        Else
            CardSerial = Nothing
            Dim tmp As String = Nothing
            Dim i As Integer = 0
            ' Each byte is formatted as two hex digits plus a space, and the spaces are removed
            ' after the loop.
            While i < ReadData.Length
                tmp = String.Format("{0:X2} ", ReadData(i))
                CardSerial += tmp
                ' This line only advances i by one; the Math.Max result is discarded.
                Math.Max(System.Threading.Interlocked.Increment(i), i - 1)
            End While
            CardSerial = Replace(CardSerial, " ", "")
            ' "&H" plus the hex text is converted to a Long, and Right keeps the last ten
            ' characters of the zero-padded decimal. For example, bytes 00 01 E2 40 give
            ' "0001E240", which is 123456 and becomes "0000123456".
            CardSerialFormatted = Microsoft.VisualBasic.Right("0000000000" & CStr(CLng("&H" & CardSerial)), 10)

        End If
        ' The RF power-off result is not acted on, and the device is closed whatever it returns.
        Rvalue = m_SmartCard.RFPowerOff()
        If 0 = Rvalue Then

        End If

        m_UCBioAPI.CloseDevice(CShort("&HFF"))

        If m_AccessGroupFuncEnable = True Then
            tbPersonCardNo1New.Text = CardSerialFormatted
        Else
            tbPersonCardNo1.Text = CardSerialFormatted
        End If
    End Sub

    Partial Public Class ImportCardHolderDataList
        Private _Index As String
        Property Index As String
            Get
                Return _Index
            End Get
            Set(ByVal value As String)
                _Index = value
            End Set
        End Property

        Private _PersonID As String
        Property PersonID As String
            Get
                Return _PersonID
            End Get
            Set(ByVal value As String)
                _PersonID = value
            End Set
        End Property

        Private _PersonName As String
        Property PersonName As String
            Get
                Return _PersonName
            End Get
            Set(ByVal value As String)
                _PersonName = value
            End Set
        End Property

        ''' <summary>
        ''' Copies all twelve arguments to the properties of the same names, in argument order.
        ''' Every argument is a String, including ExpiryDate and Status.
        ''' </summary>
        Public Sub New(ByVal Index As String, ByVal PersonID As String, ByVal PersonName As String, ByVal CompanyName As String, ByVal DepartmentName As String, ByVal TitleName As String, ByVal IDRF As String, ByVal ExpiryDate As String, ByVal IDPassword As String, ByVal IDAccessRight As String, ByVal Memo As String, ByVal Status As String)
            Me.Index = Index
            Me.PersonID = PersonID
            Me.PersonName = PersonName
            Me.CompanyName = CompanyName
            Me.DepartmentName = DepartmentName
            Me.TitleName = TitleName
            Me.IDRF = IDRF
            Me.ExpiryDate = ExpiryDate
            Me.IDPassword = IDPassword
            Me.IDAccessRight = IDAccessRight
            Me.Memo = Memo
            Me.Status = Status
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Queues a register or delete command for every enabled fingerprint reader whose
    ''' FingerprintModel equals itm2011 or itm2012. The command carries the person's ID, card
    ''' number, name and password. There is one InsertUploadDataToDevice call per matching row, in
    ''' FingerprintDeviceID order.
    ''' </summary>
    Friend Sub RegisterCardHolderDataToFingerprintBS(ByVal paPersonID As String, ByVal paCardNo1 As String, ByVal paPersonName As String, ByVal paPassword As String, ByVal paRegUnreg As String)
        Dim sCommand As String = ""
        Dim dr As OleDbDataReader

        Dim strDeviceID As String = ""
        Dim strFingerprintIP As String = ""
        Dim strSystemWorkID As String = ""
        Dim strCommand As String = ""
        ' This address is used when the host has no IPv4 address. Otherwise the first InterNetwork
        ' entry from the host's DNS lookup replaces it.
        Dim strLocalPCIP As String = "127.0.0.1" 'Local IP

        Cursor.Current = Cursors.WaitCursor
        Cursor.Current = Cursors.WaitCursor
        Dim ipHeDevice As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim i As Integer
        For i = 0 To ipHeDevice.AddressList.Length - 1
            If ipHeDevice.AddressList(i).AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then
                strLocalPCIP = ipHeDevice.AddressList(i).ToString()
                Exit For
            End If
        Next

        sCommand = "SELECT * FROM System_Device_Reader_Fingerprint"
        ' Single quotes in the model names are doubled so that they stay inside the N'...'
        ' literals.
        sCommand += " WHERE ReaderEnable = N'" & "1" & "'" & " AND (FingerprintModel = N'" & Replace(itm2011, "'", "''") & "' OR FingerprintModel = N'" & Replace(itm2012, "'", "''") & "')"
        sCommand += " ORDER BY FingerprintDeviceID ASC"
        dr = CyteTecon.DatabaseHelper.cmdExcuteReader(sCommand)

        While dr.Read()
            strLocalPCIP = strLocalPCIP

            strSystemWorkID = dr("SystemWorkID").ToString
            strDeviceID = dr("DeviceID").ToString
            strFingerprintIP = dr("FingerprintIP").ToString

            ' Only the exact string "Reg" selects the register command. Any other value, including
            ' an empty string, selects the delete command.
            If paRegUnreg = "Reg" Then
                strCommand = "IDRBS"
            Else
                strCommand = "IDDBS"
            End If

            Dim strCommandData1 As String = paPersonID
            Dim strCommandData2 As String = paCardNo1
            Dim strCommandData3 As String = paPersonName
            Dim strCommandData4 As String = paPassword
            ' paRegUnreg is also passed on unchanged as the fifth data value, next to the command
            ' chosen from it.
            Dim strCommandData5 As String = paRegUnreg

            ' This call runs once per matching reader row, so no matching row means nothing is
            ' queued.
            CyteTecon.CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, strLocalPCIP, strFingerprintIP, strCommand, strCommandData1, strCommandData2, strCommandData3, strCommandData4, strCommandData5, "", "SW")
        End While

        ' The data reader is closed once all rows have been queued, and then the wait cursor set
        ' above is cleared.
        dr.Close()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works the same way as RegisterCardHolderDataToFingerprintBS, but for readers whose model
    ''' equals itm2001, itm2002 or itm2003, and with the IDRTSG and IDDTSG commands.
    ''' </summary>
    Friend Sub RegisterCardHolderDataToFingerprintTSG(ByVal paPersonID As String, ByVal paCardNo1 As String, ByVal paPersonName As String, ByVal paPassword As String, ByVal paRegUnreg As String)
        Dim sCommand As String = ""
        Dim dr As OleDbDataReader

        Dim strDeviceID As String = ""
        Dim strFingerprintIP As String = ""
        Dim strSystemWorkID As String = ""
        Dim strCommand As String = ""
        Dim strLocalPCIP As String = "127.0.0.1" 'Local IP

        Cursor.Current = Cursors.WaitCursor
        Cursor.Current = Cursors.WaitCursor
        Dim ipHeDevice As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim i As Integer
        For i = 0 To ipHeDevice.AddressList.Length - 1
            If ipHeDevice.AddressList(i).AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then
                strLocalPCIP = ipHeDevice.AddressList(i).ToString()
                Exit For
            End If
        Next

        sCommand = "SELECT * FROM System_Device_Reader_Fingerprint"
        sCommand += " WHERE ReaderEnable = N'" & "1" & "'" & " AND (FingerprintModel = N'" & Replace(itm2001, "'", "''") & "' OR FingerprintModel = N'" & Replace(itm2002, "'", "''") & "' OR FingerprintModel = N'" & Replace(itm2003, "'", "''") & "')"
        sCommand += " ORDER BY FingerprintDeviceID ASC"
        dr = CyteTecon.DatabaseHelper.cmdExcuteReader(sCommand)

        While dr.Read()
            strLocalPCIP = strLocalPCIP

            strSystemWorkID = dr("SystemWorkID").ToString
            strDeviceID = dr("DeviceID").ToString
            strFingerprintIP = dr("FingerprintIP").ToString

            ' Only "Reg" gives IDRTSG; every other value gives IDDTSG.
            If paRegUnreg = "Reg" Then
                strCommand = "IDRTSG"
            Else
                strCommand = "IDDTSG"
            End If

            Dim strCommandData1 As String = paPersonID
            Dim strCommandData2 As String = paCardNo1
            Dim strCommandData3 As String = paPersonName
            Dim strCommandData4 As String = paPassword
            Dim strCommandData5 As String = paRegUnreg

            CyteTecon.CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, strLocalPCIP, strFingerprintIP, strCommand, strCommandData1, strCommandData2, strCommandData3, strCommandData4, strCommandData5, "", "SW")
        End While

        dr.Close()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works the same way for every enabled row of System_Device_Reader_Iris, with no model filter.
    ''' Rows are ordered by IrisIP, and the commands are IDRIRID and IDDIRID.
    ''' </summary>
    Private Sub RegisterCardHolderDataToIrisDevice(ByVal paPersonID As String, ByVal paCardNo1 As String, ByVal paPersonName As String, ByVal paRegUnreg As String)
        Dim sCommand As String = ""
        Dim dr As OleDbDataReader

        Dim strDeviceID As String = ""
        Dim strIrisIP As String = ""
        Dim strSystemWorkID As String = ""
        Dim strCommand As String = ""
        Dim strLocalPCIP As String = "127.0.0.1" 'Local IP

        Cursor.Current = Cursors.WaitCursor
        Cursor.Current = Cursors.WaitCursor
        Dim ipHeDevice As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim i As Integer
        For i = 0 To ipHeDevice.AddressList.Length - 1
            If ipHeDevice.AddressList(i).AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then
                strLocalPCIP = ipHeDevice.AddressList(i).ToString()
                Exit For
            End If
        Next

        sCommand = "SELECT * FROM System_Device_Reader_Iris"
        sCommand += " WHERE ReaderEnable = N'" & "1" & "'"
        sCommand += " ORDER BY IrisIP ASC"
        dr = CyteTecon.DatabaseHelper.cmdExcuteReader(sCommand)

        While dr.Read()
            strLocalPCIP = strLocalPCIP

            strSystemWorkID = dr("SystemWorkID").ToString
            strDeviceID = dr("DeviceID").ToString
            strIrisIP = dr("IrisIP").ToString

            ' As in the fingerprint methods, only the exact string "Reg" selects the register
            ' command.
            If paRegUnreg = "Reg" Then
                strCommand = "IDRIRID"
            Else
                strCommand = "IDDIRID"
            End If

            Dim strCommandData1 As String = paPersonID
            Dim strCommandData2 As String = paCardNo1
            Dim strCommandData3 As String = paPersonName
            ' No password is sent to iris devices, so the fourth data value is an empty string.
            Dim strCommandData4 As String = ""
            Dim strCommandData5 As String = paRegUnreg

            CyteTecon.CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, strLocalPCIP, strIrisIP, strCommand, strCommandData1, strCommandData2, strCommandData3, strCommandData4, strCommandData5, "", "SW")
        End While

        dr.Close()
        Cursor.Current = Cursors.Default
    End Sub
End Class
