' Holds card reader settings from Setup.xml and drives the serial port on the ZenneVio form.
' getSerialReader fills the shared public fields from the SerialReader table and calls PortOpen
' when the use flag is "1". PortOpen then builds the port from those fields. getUSBReaderUse fills
' its own flag the same way. Two helpers convert number strings between decimal and other bases.
Imports DevExpress.XtraEditors
Imports System.IO
Imports CyteTecon

Module modCardRegistrationDevice
    Public Delegate Sub UpdateTextBoxDelegate(ByVal txtBox As TextEdit, _
                                              ByVal value As String)
    ''' <summary>
    ''' These are filled by getSerialReader and read by PortOpen. strComPort holds only the number,
    ''' to which PortOpen adds "COM".
    ''' </summary>
    Public strUse As String
    Public strComPort As String
    Public intBaudRate As Integer
    Public strDatFormat As String
	Public strUSBReaderUse As String

    ''' <summary>
    ''' Off the UI thread, this re-invokes itself through the delegate so the assignment runs on the
    ''' thread that owns the control.
    ''' </summary>
    Public Sub UpdateTextBox(ByVal txtBox As TextEdit, _
                             ByVal value As String)

        If txtBox.InvokeRequired Then
            txtBox.Invoke(New UpdateTextBoxDelegate(AddressOf UpdateTextBox), _
                                                    txtBox, value)
        Else
            txtBox.Text = value
        End If
    End Sub

	Public Sub getUSBReaderUse()
		Dim strSetupPath As String = ""
		Dim dsData As New DataSet
		Dim dtTemp As New DataTable
		Dim drRow As DataRow

		strSetupPath = Application.StartupPath & "/" & "Setup.xml"

		dsData = XmlHelper.ReadXMLFile(strSetupPath)
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		' Each USBReader row overwrites the flag, so the last row wins; without that table the
		' field keeps its old value.
		For Each dtTemp In dsData.Tables
			For Each drRow In dtTemp.Rows
				If dtTemp.TableName = "USBReader" Then
					strUSBReaderUse = drRow(0).ToString.Trim
				End If
			Next
		Next
	End Sub
    Public Sub getSerialReader()
        Dim strSetupPath As String = ""
        Dim dsData As New DataSet
        Dim dtTemp As New DataTable
        Dim drRow As DataRow

        'Reading an XMl file.   
        strSetupPath = Application.StartupPath & "/" & "Setup.xml"

        dsData = XmlHelper.ReadXMLFile(strSetupPath)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        For Each dtTemp In dsData.Tables
            For Each drRow In dtTemp.Rows
                ' Columns are read by position: use flag, port number, baud rate, data format. The
                ' last matching row wins.
                If dtTemp.TableName = "SerialReader" Then
                    strUse = drRow(0).ToString.Trim
                    strComPort = drRow(1).ToString.Trim
                    intBaudRate = CInt(drRow(2).ToString.Trim)
                    strDatFormat = drRow(3).ToString.Trim
                End If
            Next
        Next

        If strUse = "1" Then
            PortOpen()
        End If
    End Sub
    Public Sub PortOpen()

        Try

            With My.Forms.ZenneVio.SerialPort1
                .PortName = "COM" & strComPort
                .BaudRate = intBaudRate
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .DataBits = 8
                .ReadBufferSize = 1024
                .WriteBufferSize = 1024

                ' Framing is fixed at 8-N-1; only the name and baud come from Setup.xml. Errors
                ' show in a message box instead of being raised.
                If .IsOpen = True Then .Close()
                .Open()
            End With

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "VantagePoint")
        End Try

    End Sub
    Public Sub PortClose()
        With My.Forms.ZenneVio.SerialPort1
            If .IsOpen = True Then .Close()

        End With
    End Sub
    Public Function baseN2dec(ByVal value As Object, ByVal inBase As Object) As String
        Dim invValue As Object : invValue = StrReverse(UCase(value))
        Dim chrval As Object : chrval = 0
        Dim i As Object
        Dim decValue As Object : decValue = 0

        ' Position i of the reversed string weighs inBase^i, and letters count from 10 at "A". For
        ' example, "1F" in base 16 gives 15×1 + 1×16 = 31.
        For i = 0 To Len(invValue) - 1
            chrval = Mid(invValue, i + 1, 1)
            If Not IsNumeric(chrval) Then
                decValue = decValue + ((Asc(chrval) - 65 + 10) * (inBase ^ i))
            Else
                decValue = decValue + ((inBase ^ i) * CInt(chrval))
            End If
        Next

        baseN2dec = CStr(decValue)
    End Function
    Public Function dec2baseN(ByVal value As Object, ByVal outBase As Object) As String
        Dim divident, remain, quotient As Object
        Dim result As String = ""
        divident = outBase
        remain = value

        ' Remainders are collected least significant first and then reversed. For example, 31 in
        ' base 16 gives "F" then "1", so the result is "1F". A value of zero yields "0".
        Do
            quotient = remain Mod divident
            remain = Int(remain / divident)
            If quotient >= 10 Then quotient = Chr(65 + (quotient - 10))
            result = result & CStr(quotient)
        Loop While remain <> 0

        dec2baseN = StrReverse(result)
    End Function

End Module
