' Pushes the stored configuration of every device checked in clbFuDeviceList to those devices, in
' eighteen numbered stages. Each stage loops over the whole list, looks up the device's
' SystemWorkID, DeviceID and DeviceIP by its name in System_Device, and hands one or more command
' records to CommunicationFunctions, tagged "SW". Each record carries a command code such as CTR1,
' RDD0 or IAG0, followed by up to six string parameters. The stages run in order: every checked
' device gets stage n before any device gets stage n+1, and an FLW0 record naming a block follows
' that block's data. The local IPv4 address, found once at the start into m_LocalIPAddress, is the
' source address in every call, and a wait dialog's caption reports stage, device and current
' item.
Imports DevExpress.XtraEditors
Imports CyteTecon
Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Upload data to device"

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only input is the check state of clbFuDeviceList
    ''' plus the database rows it reads. The eighteen loops below share one shape, so a new stage
    ''' can be added as another loop, with its "(n/18)" caption prefix kept in step.
    ''' </summary>
    Private Sub UploadDataToDevice()
        ' The readers are reused across stages. rsT serves stages 5 and 18, rsF serves stage 7 and
        ' the inner loop of stage 18, and rsE serves stages 13 and 14, so each is closed at the
        ' end of its stage before the next stage opens it again.
        Dim rsT As OleDb.OleDbDataReader
        Dim rsA As OleDb.OleDbDataReader
        Dim rsC As OleDb.OleDbDataReader
        Dim rsF As OleDb.OleDbDataReader
        Dim rsG As OleDb.OleDbDataReader
        Dim rsE As OleDb.OleDbDataReader

        Dim strSQL As String = ""
        ' The wait cursor stays until the end of the method, after the wait dialog has been
        ' disposed.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Resolves this machine's own host name to find the address the devices will see as the
        ' sender.
        Dim Host As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)
        For Each IP As System.Net.IPAddress In Host.AddressList
            If (IP.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork) Then
                ' Exit For keeps the first IPv4 address in the list; IPv6 entries are skipped, and
                ' if the host has no IPv4 address m_LocalIPAddress keeps whatever value it held
                ' before.
                m_LocalIPAddress = IP.ToString
                Exit For
            End If
        Next
        ' The Using block disposes the wait dialog when all stages finish or an exception leaves
        ' the block.
        Using wait As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            ' Stage 1: only items whose state is exactly Checked are processed, here and in every
            ' later stage.
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    ' These three lookups by DeviceName are repeated in every stage, so each stage
                    ' costs three System_Device queries per checked device before any upload work.
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(1/18) " & msg0902 & " - " & deviceName & " : CTR1"
                    Application.DoEvents()
                    ' RSTART goes through CommunicationModuleControl rather than
                    ' InsertUploadDataToDevice, and it is sent to every checked device before any
                    ' data record is inserted for any of them.
                    CommunicationFunctions.CommunicationModuleControl(m_LocalIPAddress, DeviceIP, "RSTART", SystemWorkID, DeviceID)

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(2/18) " & msg0902 & " - " & deviceName & " : CTR1"
                    Application.DoEvents()
                    ' Stage 2: CTR1 with all six parameters empty.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "CTR1", "", "", "", "", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(3/18) " & msg0902 & " - " & deviceName & " : CTR0"
                    Application.DoEvents()
                    ' Stage 3: CTR0, again with no parameters.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "CTR0", "", "", "", "", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(4/18) " & msg0902 & " - " & deviceName & " : CTR3"
                    Application.DoEvents()
                    ' Stage 4: CTR3 with the first four parameters set to the text "FF". Stage 5
                    ' then sends further CTR3 records carrying real values.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "CTR3", "FF", "FF", "FF", "FF", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    Dim fieldValue As String = ""
                    wait.Caption = "(5/18) " & msg0902 & " - " & deviceName & " : CTR3"
                    Application.DoEvents()
                    ' Stage 5: the query has no device filter, so every checked device receives
                    ' the whole global anti-passback table, and the same query runs once per
                    ' device.
                    strSQL = "SELECT DISTINCT SystemWorkID, DeviceID, ReaderID FROM System_Device_Global_AntiPassback"
                    strSQL &= " ORDER BY SystemWorkID, DeviceID, ReaderID"
                    rsT = DatabaseHelper.cmdExcuteReader(strSQL)
                    While rsT.Read
                        ' DeviceGlobalID is looked up for the row's own SystemWorkID and DeviceID,
                        ' not for the target device. Single quotes are doubled so that a value
                        ' such as O'Neil becomes the literal N'O''Neil'.
                        fieldValue = CommonFunctions.getFieldValueWhere("DeviceGlobalID", "System_Device", "SystemWorkID = N'" & Replace(rsT("SystemWorkID").ToString, "'", "''") & "' AND DeviceID = N'" & Replace(rsT("DeviceID").ToString, "'", "''") & "'")
                        Dim txSystemWorkID As String = rsT("SystemWorkID").ToString
                        Dim txDeviceID As String = rsT("DeviceID").ToString
                        Dim txReaderID As String = rsT("ReaderID").ToString
                        ' Parameter order: the row's work ID, device ID and reader ID, then that
                        ' row device's global ID; the first two arguments still address the target
                        ' device.
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "CTR3", txSystemWorkID, txDeviceID, txReaderID, fieldValue, "", "", "SW")
                    End While
                    rsT.Close()
                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(6/18) " & msg0902 & " - " & deviceName & " : FLW0 : CTR1"
                    Application.DoEvents()
                    ' Stage 6: FLW0 naming CTR1 follows all the CTR stages for every device.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "FLW0", "CTR1", "", "", "", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)
                    Dim RDD0 As String

                    wait.Caption = "(7/18) " & msg0902 & " - " & deviceName & " : RDD0"
                    Application.DoEvents()

                    ' Stage 7: readers belonging to this device only, in ReaderID order.
                    strSQL = "SELECT ReaderID FROM System_Device_Reader"
                    strSQL &= " WHERE SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(DeviceID, "'", "''") & "'"
                    strSQL &= " ORDER BY ReaderID"
                    rsF = DatabaseHelper.cmdExcuteReader(strSQL)
                    While rsF.Read
                        RDD0 = rsF("ReaderID").ToString
                        ' Each reader produces four records, RDD0 to RDD3, each carrying the
                        ' reader ID. For example, two readers give eight calls, followed by the
                        ' single FLW0 below.
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "RDD0", RDD0, "", "", "", "", "", "SW")
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "RDD1", RDD0, "", "", "", "", "", "SW")
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "RDD2", RDD0, "", "", "", "", "", "SW")
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "RDD3", RDD0, "", "", "", "", "", "SW")
                    End While

                    ' FLW0 with "RDD1" is sent once per device after the reader loop, even when
                    ' the device has no readers.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "FLW0", "RDD1", "", "", "", "", "", "SW")

                    rsF.Close()
                End If
            Next
            ' The date and time are captured once before stage 8, so every device receives the
            ' same timestamp however long the earlier stages took.
            Dim systemDate As String = Format(Date.Now, "yyyyMMdd")
            Dim systemTime As String = Format(Date.Now, "HHmmss")
            ' Weekday with vbSunday returns 1 for Sunday through 7 for Saturday; subtracting 1
            ' gives "0" to "6". A Wednesday gives Weekday 4 and sends "3".
            Dim systemWeekDate As String = CType(Weekday(Date.Now, vbSunday) - 1, String)
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(8/18) " & msg0902 & " - " & deviceName & " : CTR4"
                    Application.DoEvents()
                    ' CTR4 parameters: yyyyMMdd date, HHmmss time, weekday digit.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "CTR4", systemDate, systemTime, systemWeekDate, "", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    ' Stage 9: expansion boards of this device, in order of board type then index.
                    Dim EBI0_Value_1, EBI0_Value_2, EBI0_Value_3, EBI0_Value_4, EBI0_Value_5 As String
                    wait.Caption = "(9/18) " & msg0902 & " - " & deviceName & " : EBI0"
                    Application.DoEvents()
                    strSQL = "SELECT * FROM System_Device_ExpBoard"
                    strSQL &= " WHERE SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(DeviceID, "'", "''") & "'"
                    strSQL &= " ORDER BY ExpBoardType, ExpBoardIndex"
                    rsA = DatabaseHelper.cmdExcuteReader(strSQL)
                    While rsA.Read
                        EBI0_Value_1 = rsA("ExpBoardType").ToString
                        EBI0_Value_2 = rsA("ExpBoardIndex").ToString
                        EBI0_Value_3 = rsA("ExpBoardAddress").ToString
                        EBI0_Value_4 = rsA("ExpBoardBaudRate").ToString
                        EBI0_Value_5 = rsA("ExpBoardEnable").ToString
                        ' A disabled board, with ExpBoardEnable of "0", is still sent, but its
                        ' address is replaced by the literal text "&HFF". The enable flag itself
                        ' is not passed on.
                        If EBI0_Value_5 = "0" Then
                            EBI0_Value_3 = "&HFF"
                        End If

                        ' Parameter layout: type, index, empty third slot, address, baud rate.
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "EBI0", EBI0_Value_1, EBI0_Value_2, "", EBI0_Value_3, EBI0_Value_4, "", "SW")

                    End While
                    rsA.Close()
                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    Dim EventType As String
                    Dim EventID As String
                    Dim EventNo As String

                    wait.Caption = "(10/18) " & msg0902 & " - " & deviceName & " : IOD0"
                    Application.DoEvents()

                    ' Stage 10: each distinct event triple of this device that has local output
                    ' time rows.
                    strSQL = "SELECT DISTINCT EventType, EventID, EventNo FROM System_Device_Event_Local_Output_Time"
                    strSQL &= " WHERE SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(DeviceID, "'", "''") & "'"
                    strSQL &= " ORDER BY EventType, EventID, EventNo"
                    rsC = DatabaseHelper.cmdExcuteReader(strSQL)

                    While rsC.Read
                        EventType = rsC("EventType").ToString
                        EventID = rsC("EventID").ToString
                        EventNo = rsC("EventNo").ToString

                        ' The caption shows each value as its last two characters after
                        ' left-padding with "00". EventType 3, EventID 12 and EventNo 5 show as
                        ' "031205". Longer values are cut in the caption only; the call below gets
                        ' the full values.
                        wait.Caption = "(10/18) " & msg0902 & " - " & deviceName & " : IOD0 (" & Strings.Right("00" & EventType, 2) & Strings.Right("00" & EventID, 2) & Strings.Right("00" & EventNo, 2) & ")"
                        Application.DoEvents()

                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "IOD0", EventType, EventID, EventNo, "", "", "", "SW")

                    End While
                    rsC.Close()
                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    Dim EventType As String
                    Dim EventID As String
                    Dim EventNo As String

                    wait.Caption = "(11/18) " & msg0902 & " - " & deviceName & " : IOD0"
                    Application.DoEvents()

                    ' Stage 11: fifty further IOD0 records, EventType "4", EventID "0" and EventNo
                    ' "1" to "50", are sent whatever the database holds. For example, i = 7 shows
                    ' "040007" in the caption.
                    For i As Integer = 1 To 50
                        EventType = "4"
                        EventID = "0"
                        EventNo = CType(i, String)
                        wait.Caption = "(11/18) " & msg0902 & " - " & deviceName & " : IOD0 (" & Strings.Right("00" & EventType, 2) & Strings.Right("00" & EventID, 2) & Strings.Right("00" & EventNo, 2) & ")"
                        Application.DoEvents()

                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "IOD0", EventType, EventID, EventNo, "", "", "", "SW")

                    Next
                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(12/18) " & msg0902 & " - " & deviceName & " : FLW0 : IOD0"
                    Application.DoEvents()
                    ' Stage 12: FLW0 for IOD0 comes only after both IOD0 stages have run for every
                    ' checked device.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "FLW0", "IOD0", "", "", "", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    Dim InputStatus As String
                    Dim InputID As String
                    wait.Caption = "(13/18) " & msg0902 & " - " & deviceName & " : ITO0"
                    Application.DoEvents()

                    ' Stage 13: each distinct input status and input pair of this device.
                    strSQL = "SELECT DISTINCT InputStatusType, InputID FROM System_Device_Input"
                    strSQL &= " WHERE SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(DeviceID, "'", "''") & "'"
                    strSQL &= " ORDER BY InputStatusType, InputID"
                    rsE = DatabaseHelper.cmdExcuteReader(strSQL)

                    While rsE.Read
                        InputStatus = rsE("InputStatusType").ToString
                        InputID = rsE("InputID").ToString
                        wait.Caption = "(13/18) " & msg0902 & " - " & deviceName & " : ITO0 (" & Strings.Right("00" & InputStatus, 2) & Strings.Right("00" & InputID, 2) & ")"
                        Application.DoEvents()

                        ' ITO0 carries the status type and then the input ID.
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "ITO0", InputStatus, InputID, "", "", "", "", "SW")
                    End While
                    rsE.Close()
                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    Dim ExpBoard_Value_1, ExpBoard_Value_2, InputStatus, InputID As String
                    wait.Caption = "(14/18) " & msg0902 & " - " & deviceName & " : IIO0"
                    Application.DoEvents()

                    ' Stage 14: inputs on expansion boards. rsE was closed at the end of stage 13
                    ' and is reopened here.
                    strSQL = "SELECT DISTINCT ExpBoardType, ExpBoardIndex, InputStatusType, InputID FROM System_Device_Input_Exp"
                    strSQL &= " WHERE SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(DeviceID, "'", "''") & "'"
                    strSQL &= " ORDER BY ExpBoardType, ExpBoardIndex, InputStatusType, InputID"
                    rsE = DatabaseHelper.cmdExcuteReader(strSQL)

                    While rsE.Read
                        ExpBoard_Value_1 = rsE("ExpBoardType").ToString
                        ExpBoard_Value_2 = rsE("ExpBoardIndex").ToString
                        InputStatus = rsE("InputStatusType").ToString
                        InputID = rsE("InputID").ToString
                        ' The caption packs board type, board index, status and input as four
                        ' two-character fields.
                        wait.Caption = "(14/18) " & msg0902 & " - " & deviceName & " : IIO0 (" & Strings.Right("00" & ExpBoard_Value_1, 2) & Strings.Right("00" & ExpBoard_Value_2, 2) & Strings.Right("00" & InputStatus, 2) & Strings.Right("00" & InputID, 2) & ")"
                        Application.DoEvents()

                        ' The first parameter is always "1" and the fourth always "0". Both
                        ' operands of + are Strings, so they are joined rather than added: type
                        ' "2" with index "3" sends "23", and index "10" sends "210" with no
                        ' padding.
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "IIO0", "1", ExpBoard_Value_1 + ExpBoard_Value_2, InputStatus, "0", InputID, "", "SW")

                    End While
                    rsE.Close()
                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(15/18) " & msg0902 & " - " & deviceName & " : FLW0 : IIO0"
                    Application.DoEvents()

                    ' Stage 15: FLW0 for IIO0.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "FLW0", "IIO0", "", "", "", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    Dim OutputID As String
                    wait.Caption = "(16/18) " & msg0902 & " - " & deviceName & " : OPT0"
                    Application.DoEvents()

                    ' Stage 16: each distinct output ID of this device.
                    strSQL = "SELECT DISTINCT OutputID FROM System_Device_Output"
                    strSQL &= " WHERE SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(DeviceID, "'", "''") & "'"
                    strSQL &= " ORDER BY OutputID"
                    rsG = DatabaseHelper.cmdExcuteReader(strSQL)

                    While rsG.Read
                        OutputID = rsG("OutputID").ToString
                        wait.Caption = "(16/18) " & msg0902 & " - " & deviceName & " : OPT0 (" & Strings.Right("00" & OutputID, 2) & ")"
                        Application.DoEvents()

                        ' OPT0 carries only the output ID.
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "OPT0", OutputID, "", "", "", "", "", "SW")
                    End While
                    rsG.Close()
                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)

                    wait.Caption = "(17/18) " & msg0902 & " - " & deviceName & " : FLW0 : OPT0"
                    Application.DoEvents()
                    ' Stage 17: FLW0 for OPT0.
                    CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "FLW0", "OPT0", "", "", "", "", "", "SW")

                End If
            Next
            For idx As Integer = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(idx).CheckState = CheckState.Checked Then
                    Dim deviceName As String = CType(clbFuDeviceList.Items(idx).Value, String)
                    Dim SystemWorkID As String = CommonFunctions.getFieldValue("SystemWorkID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceID As String = CommonFunctions.getFieldValue("DeviceID", "System_Device", "DeviceName", deviceName)
                    Dim DeviceIP As String = CommonFunctions.getFieldValue("DeviceIP", "System_Device", "DeviceName", deviceName)
                    Dim AccessRightID As String
                    Dim ReaderID As String

                    wait.Caption = "(18/18) " & msg0902 & " - " & deviceName & " : IAG0"
                    Application.DoEvents()
                    ' Stage 18 runs only when CheckAccessGroupFuncEnable returns True for this
                    ' device; otherwise nothing is sent for it, not even the FLW0 for IAG0.
                    Dim CheckAccessFunc As Boolean = CheckAccessGroupFuncEnable(SystemWorkID, DeviceID)
                    If CheckAccessFunc Then
                        ' Every access right is sent, with no device filter. For each one the
                        ' device's reader query is run again while rsT is still open, so the
                        ' number of IAG0 calls is rights times readers. For example, three rights
                        ' and two readers give six calls.
                        strSQL = "SELECT * FROM Data_AccessRight_Master ORDER BY AccessRightID"
                        rsT = DatabaseHelper.cmdExcuteReader(strSQL)
                        While rsT.Read
                            AccessRightID = rsT("AccessRightID").ToString
                            strSQL = "SELECT * FROM System_Device_Reader"
                            strSQL &= " WHERE SystemWorkID = N'" & Replace(SystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(DeviceID, "'", "''") & "'"
                            strSQL &= " ORDER BY SystemWorkID, DeviceID, ReaderID"

                            rsF = DatabaseHelper.cmdExcuteReader(strSQL)
                            While rsF.Read
                                ReaderID = rsF("ReaderID").ToString
                                wait.Caption = "(18/18) " & msg0902 & " - " & deviceName & " : IAG0 (" & ReaderID & ")"
                                Application.DoEvents()
                                ' IAG0 pairs one access right with one reader of this device.
                                CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "IAG0", AccessRightID, ReaderID, "", "", "", "", "SW")
                            End While
                            rsF.Close()
                        End While
                        ' This FLW0 follows the IAG0 records of all access rights for this device.
                        wait.Caption = "(18/18) " & msg0902 & " - " & deviceName & " : FLW0 : IAG0"
                        Application.DoEvents()
                        CommunicationFunctions.InsertUploadDataToDevice(SystemWorkID, DeviceID, m_LocalIPAddress, DeviceIP, "FLW0", "IAG0", "", "", "", "", "", "SW")
                        ' rsT is closed only after the FLW0 call, once the outer access-right loop
                        ' has been fully read.
                        rsT.Close()
                    End If

                End If
            Next
        End Using
        ' Reached only after the Using block has disposed the wait dialog.
        Cursor.Current = Cursors.Default
    End Sub

#End Region

End Class
