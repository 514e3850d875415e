' Turns a binary reply from a network device into display strings and merges them into the form's
' controller and extension-board lists; it also sets up the two grids that show those lists and
' the columns of their backing tables. DeserializedNew reads fixed byte offsets into a
' DeviceNetworkInfo and converts each field to text in the form's shared string fields. It then
' updates ListDataSource, keyed by MAC address, and ListDataSourceExtBoard, keyed by MAC, board
' type and index. setGridDataSource can be called from any thread because it re-invokes itself on
' the UI thread. Its captions by column index depend on the column order built by
' SetDataTableController and SetDataTableExtensionBoard.
Imports ACU_Network_And_Firmware_Mgt_Tool.ModData

Partial Public Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Parses one reply. paCMD controls two things: the note attached to the controller entry, and
    ''' whether an already-listed MAC address is kept or replaced. The buffer must hold at least 85
    ''' + 12 × board count bytes, because every read uses a fixed offset. Any exception, such as an
    ''' index past the end of a short buffer, is caught and discarded at the end. Nothing is added
    ''' to the lists if that happens before the list updates begin.
    ''' </summary>
    Private Sub DeserializedNew(ByVal buffer() As Byte, ByVal paCMD As String)
        Try

            Dim fII As Integer
            Dim objDevice As New DeviceNetworkInfo

            Dim arrIP() As String
            Dim i As Integer
            Dim iExtBoardCount As Integer


            '===============================================
            ' Destination MAC Address
            '===============================================

            For fII = 0 To 5
                ' Bytes 8–13 hold the destination MAC. The destination MAC string shown later is
                ' taken from m_DestMac instead of from these bytes.
                objDevice.byteDestMACAdd(fII) = buffer(fII + 8)
            Next

            '================================================
            ' Destination IP Address
            '================================================

            For fII = 0 To 3
                ' Bytes 14–17 hold the destination IP. Bytes 18–21 are not read.
                objDevice.byteDestIP(fII) = buffer(fII + 14)
            Next

            '===============================================
            ' New Device IP, SubnetMask, Gateway
            '===============================================

            For fII = 0 To 3
                ' The three 4-byte fields are read in one loop. Gateway sits at 26–29, before the
                ' subnet mask at 30–33.
                objDevice.byteIP(fII) = buffer(fII + 22)
                objDevice.byteGateway(fII) = buffer(fII + 26)
                objDevice.byteSubnet(fII) = buffer(fII + 30)
            Next

            '===============================================
            ' New Device MAC Address
            '===============================================

            For fII = 0 To 5
                ' Bytes 34–39 hold the device MAC. This MAC is the key used later to match entries
                ' in both lists.
                objDevice.byteMACAdd(fII) = buffer(fII + 34)
            Next

            '===============================================
            'Server IP
            '===============================================

            For fII = 0 To 3
                ' Bytes 40–43 hold the server IP.
                objDevice.byteServerIP(fII) = buffer(fII + 40)
            Next

            '===============================================
            ' Port 1 through 4
            '===============================================

            objDevice.ushotPort1 = BitConverter.ToUInt16(buffer, 44)
            ' The four ports are consecutive 2-byte values at 44, 46, 48 and 50. BitConverter
            ' reads them in the host's byte order, which is little-endian on x86/x64. For example,
            ' bytes 0x50 0x00 give 80.
            objDevice.ushotPort2 = BitConverter.ToUInt16(buffer, 46)
            objDevice.ushotPort3 = BitConverter.ToUInt16(buffer, 48)
            objDevice.ushotPort4 = BitConverter.ToUInt16(buffer, 50)

            '===============================================
            ' Device Type
            '===============================================
            For fII = 0 To 3
                ' Four single-byte characters at 52–55 form the device type text.
                objDevice.byteDeviceType(fII) = buffer(fII + 52)
            Next

            '===============================================
            ' Device Password
            '===============================================
            For fII = 0 To 7
                ' Eight bytes at 56–63 form the password text. The hardware and software versions
                ' follow as 2-byte values at 64 and 66.
                objDevice.bytePassword(fII) = buffer(fII + 56)
            Next

            '===============================================
            ' Device Hardware Version
            '===============================================
            objDevice.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 64)

            '===============================================
            ' Device Software Version
            '===============================================
            objDevice.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 66)

            '===============================================
            ' OEMCode
            '===============================================
            For fII = 0 To 15

                ' The OEM code is 16 bytes at 68–83. Any byte equal to 255 is stored as 50 before
                ' the bytes are turned into characters.
                If buffer(fII + 68) = 255 Then
                    objDevice.byteDeviceOEMCode(fII) = 50
                Else
                    objDevice.byteDeviceOEMCode(fII) = buffer(fII + 68)
                End If

            Next

            '===============================================
            ' New Protocol
            '===============================================
            objDevice.ushortNewProtocol = 1

            '===============================================
            ' Extension Board Count
            '===============================================
            objDevice.ushortExtBoardCount = buffer(84)
            ' The board count is a single byte, so it ranges from 0 to 255.
            iExtBoardCount = objDevice.ushortExtBoardCount

            '===============================================
            ' Extension Board Info
            '===============================================
            If iExtBoardCount > 0 Then
                ' ReDim(n) creates indexes 0..n, which is n+1 slots. The loop below fills only
                ' 0..n-1.
                ReDim objDevice.ushortExtBoardType(iExtBoardCount)
                ReDim objDevice.ushortExtBoardIndex(iExtBoardCount)
                ReDim objDevice.ushortExtBoardAddr(iExtBoardCount)
                ReDim objDevice.ushortExtBoardBaudRate(iExtBoardCount)
                ReDim objDevice.ushortExtBoardHardwareVer(iExtBoardCount)
                ReDim objDevice.ushortExtBoardFirmwareVer(iExtBoardCount)

                For fII = 0 To iExtBoardCount - 1
                    ' Each board record is 12 bytes starting at byte 85: type at +0, index at +1,
                    ' address at +3, a 4-byte baud rate at +4, hardware version at +8 and firmware
                    ' version at +10. Byte +2 is skipped. For board 1, the type is at 97 and the
                    ' baud rate at 101–104.
                    objDevice.ushortExtBoardType(fII) = buffer((fII * 12) + 85)
                    objDevice.ushortExtBoardIndex(fII) = buffer((fII * 12) + 86)
                    objDevice.ushortExtBoardAddr(fII) = buffer((fII * 12) + 88)
                    objDevice.ushortExtBoardBaudRate(fII) = BitConverter.ToUInt32(buffer, (fII * 12) + 89)
                    objDevice.ushortExtBoardHardwareVer(fII) = BitConverter.ToUInt16(buffer, (fII * 12) + 93)
                    objDevice.ushortExtBoardFirmwareVer(fII) = BitConverter.ToUInt16(buffer, (fII * 12) + 95)
                Next

            End If

            '===============================================
            ' Setting Deserialized controller data
            '===============================================

            '=================================================
            ' Converting IP From Byte Array to String (Destination IP Address)
            '=================================================
            Dim arrDestIP(3) As String

            For i = 0 To 3
                ' CDec followed by Convert.ToString gives plain decimal text without padding, so
                ' byte 192 becomes "192".
                arrDestIP(i) = Convert.ToString(CDec(objDevice.byteDestIP(i)))
            Next

            strDestIPAddress = String.Format("{0}.{1}.{2}.{3}", _
                        arrDestIP(0), arrDestIP(1), _
                        arrDestIP(2), arrDestIP(3))

            '================================================
            ' Setting Destination MAC Address
            '================================================
            strDestMACAddress = m_DestMac

            '================================================
            ' Converting IP From Byte Array to String
            '================================================
            arrIP = New String(3) {}
            For i = 0 To 3
                ' The device IP, gateway, subnet and server IP below all use the same
                ' byte-to-decimal conversion as the destination IP.
                arrIP(i) = Convert.ToString(CDec(objDevice.byteIP(i)))
            Next

            strIPAddress = String.Format("{0}.{1}.{2}.{3}", _
                                         arrIP(0), arrIP(1), _
                                         arrIP(2), arrIP(3))

            '================================================
            ' Converting G/W From Byte Array to String
            '================================================
            arrIP = New String(3) {}
            For i = 0 To 3
                arrIP(i) = Convert.ToString(CDec(objDevice.byteGateway(i)))
            Next

            strGateWay = String.Format("{0}.{1}.{2}.{3}", _
                        arrIP(0), arrIP(1), _
                        arrIP(2), arrIP(3))

            '================================================
            ' Converting Subnet Mask From Byte Array to String
            '================================================
            arrIP = New String(3) {}
            For i = 0 To 3
                arrIP(i) = Convert.ToString(CDec(objDevice.byteSubnet(i)))
            Next

            strSubnet = String.Format("{0}.{1}.{2}.{3}", _
                        arrIP(0), arrIP(1), _
                        arrIP(2), arrIP(3))

            '===================================================
            ' Converting MAC Address From Byte Array to String
            '===================================================

            Dim arrMAC(5) As String

            For i = 0 To 5
                ' Hex returns uppercase digits without leading zeros, so 10 becomes "A". The
                ' format below pads single characters to two, giving "0A".
                arrMAC(i) = Convert.ToString(Hex(objDevice.byteMACAdd(i)))
            Next

            ' The result looks like "00-1A-2B-3C-4D-5E". It must match the MacAddress stored in
            ' existing entries for the duplicate checks below to find them.
            strMACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", _
                                          IIf(arrMAC(0).Length = 1, "0" + arrMAC(0), arrMAC(0)), _
                                          IIf(arrMAC(1).Length = 1, "0" + arrMAC(1), arrMAC(1)), _
                                          IIf(arrMAC(2).Length = 1, "0" + arrMAC(2), arrMAC(2)), _
                                          IIf(arrMAC(3).Length = 1, "0" + arrMAC(3), arrMAC(3)), _
                                          IIf(arrMAC(4).Length = 1, "0" + arrMAC(4), arrMAC(4)), _
                                          IIf(arrMAC(5).Length = 1, "0" + arrMAC(5), arrMAC(5)))

            '================================================
            ' Converting Server IP From Byte Array to String
            '================================================
            arrIP = New String(3) {}
            For i = 0 To 3
                arrIP(i) = Convert.ToString(CDec(objDevice.byteServerIP(i)))
            Next

            strServerIP = String.Format("{0}.{1}.{2}.{3}", _
                                        arrIP(0), arrIP(1), _
                                        arrIP(2), arrIP(3))

            '================================================
            ' Converting Port 1 - 4 From UShort to String
            '================================================
            strPort1 = Convert.ToString(CDec(objDevice.ushotPort1))
            strPort2 = Convert.ToString(CDec(objDevice.ushotPort2))
            strPort3 = Convert.ToString(CDec(objDevice.ushotPort3))
            strPort4 = Convert.ToString(CDec(objDevice.ushotPort4))

            '================================================
            ' Converting Device Type From Byte Array to String
            '================================================
            Dim arrType(3) As String

            For i = 0 To 3
                ' Each byte becomes one character via Chr. A zero byte becomes a NUL character
                ' that stays inside the string.
                arrType(i) = Convert.ToString(Chr(objDevice.byteDeviceType(i)))
            Next

            strDeviceType = arrType(0) & arrType(1) & _
                        arrType(2) & arrType(3)

            '================================================
            ' Converting Device PassWord From Byte Array to String
            '================================================
            Dim arrPass(7) As String

            For i = 0 To 7
                arrPass(i) = Convert.ToString(Chr(objDevice.bytePassword(i)))
            Next

            ' All eight password bytes are concatenated, including any padding characters, with
            ' nothing trimmed.
            strDevicePassword = arrPass(0) & arrPass(1) & _
                        arrPass(2) & arrPass(3) & _
                        arrPass(4) & arrPass(5) & _
                        arrPass(6) & arrPass(7)

            '================================================
            ' Converting Hardware and Software Version From Ushort to String
            '================================================

            ' Add 0 to make 00000 format
            strHardwareVersion = Strings.Right("00000" + Convert.ToString(CDec(objDevice.ushortHardwareVersion)), 5)
            strSoftwareVersion = Strings.Right("00000" + Convert.ToString(CDec(objDevice.ushortSoftwareVersion)), 5)
            ' Add "." to make xx.xx.x format
            strHardwareVersion = strHardwareVersion.Insert(strHardwareVersion.Length - 1, ".")
            ' Dots are inserted after left-padding to five digits. 1234 becomes "01234", then
            ' "0123.4" (dot at length-1), then "01.23.4" (dot at length-4 of the new length 6).
            ' The UInt16 maximum 65535 gives "65.53.5".
            strHardwareVersion = strHardwareVersion.Insert(strHardwareVersion.Length - 4, ".")
            strSoftwareVersion = strSoftwareVersion.Insert(strSoftwareVersion.Length - 1, ".")
            strSoftwareVersion = strSoftwareVersion.Insert(strSoftwareVersion.Length - 4, ".")

            '================================================
            ' Converting OEMCode From Byte Array to String
            '================================================
            Dim arrOEMCode(15) As String

            ' The OEM string is reset before concatenation, because the field persists across
            ' calls.
            strOEMCode = ""

            For i = 0 To 15
                arrOEMCode(i) = Convert.ToString(Chr(objDevice.byteDeviceOEMCode(i)))
                strOEMCode = strOEMCode + arrOEMCode(i)
            Next


            '================================================
            ' New Protocol
            '================================================
            strNewProtocol = "1"


            '================================================
            ' Converting Extension Board Info From Ushort To String
            '================================================

            If iExtBoardCount > 0 Then
                ' The display arrays are also form fields. ReDim without Preserve clears them, and
                ' they are sized like the raw arrays.
                ReDim strExtBoardType(iExtBoardCount)
                ReDim strExtBoardIndex(iExtBoardCount)
                ReDim strExtBoardAddr(iExtBoardCount)
                ReDim strExtBoardBaudRate(iExtBoardCount)
                ReDim strExtBoardHWVer(iExtBoardCount)
                ReDim strExtBoardFWVer(iExtBoardCount)

                For i = 0 To iExtBoardCount - 1
                    ' Only codes 0, 1, 2, 240, 241 and 242 have names. Any other type code leaves
                    ' that entry unset after the ReDim, and that unset value is then used as part
                    ' of the board's key.
                    Select Case objDevice.ushortExtBoardType(i)
                        Case "0"
                            strExtBoardType(i) = "AE16"
                        Case "1"
                            strExtBoardType(i) = "RE16"
                        Case "2"
                            strExtBoardType(i) = "PERI"
                        Case "240"
                            strExtBoardType(i) = "AE16_BL"
                        Case "241"
                            strExtBoardType(i) = "RE16_BL"
                        Case "242"
                            strExtBoardType(i) = "PERI_BL"
                    End Select

                    ' The index, address and baud rate are stored as their decimal text through
                    ' implicit conversion.
                    strExtBoardIndex(i) = objDevice.ushortExtBoardIndex(i)
                    strExtBoardAddr(i) = objDevice.ushortExtBoardAddr(i)
                    strExtBoardBaudRate(i) = objDevice.ushortExtBoardBaudRate(i)

                    ' Extension Board Hardware and Firmware Version
                    strExtBoardHWVer(i) = Strings.Right("00000" + Convert.ToString(CDec(objDevice.ushortExtBoardHardwareVer(i))), 5)
                    strExtBoardFWVer(i) = Strings.Right("00000" + Convert.ToString(CDec(objDevice.ushortExtBoardFirmwareVer(i))), 5)
                    ' Board versions use the same five-digit, two-dot format as the device
                    ' versions, for example 513 → "00513" → "00.51.3".
                    strExtBoardHWVer(i) = strExtBoardHWVer(i).Insert(strExtBoardHWVer(i).Length - 1, ".")
                    strExtBoardHWVer(i) = strExtBoardHWVer(i).Insert(strExtBoardHWVer(i).Length - 4, ".")
                    strExtBoardFWVer(i) = strExtBoardFWVer(i).Insert(strExtBoardFWVer(i).Length - 1, ".")
                    strExtBoardFWVer(i) = strExtBoardFWVer(i).Insert(strExtBoardFWVer(i).Length - 4, ".")

                Next
            Else
                For i = 0 To iExtBoardCount - 1
                    strExtBoardType(i) = ""
                    strExtBoardIndex(i) = ""
                    strExtBoardAddr(i) = ""
                    strExtBoardBaudRate(i) = ""
                    strExtBoardHWVer(i) = "00.00.0"
                    strExtBoardFWVer(i) = "00.00.0"
                Next
            End If

            Dim strNote As String
            ' Replies to "GNI0" carry an empty note. Every other command tags the entry with "m".
            If paCMD = "GNI0" Then
                strNote = ""
            Else
                strNote = "m"
            End If

            If ListDataSource.Count = 0 Then
                ' The arguments follow the SearchedControllerInfo constructor order. Only ports 3
                ' and 4 are passed. Hardware and software versions are combined into one "H/W: … -
                ' F/W: …" text, and "1" is passed as the new-protocol flag.
                ListDataSource.Add(CType(New SearchedControllerInfo(strDestMACAddress, strDestIPAddress, strMACAddress, strDeviceType, strIPAddress, strGateWay, strSubnet, strPort3, strPort4, strDevicePassword, "H/W: " + strHardwareVersion + " - F/W: " + strSoftwareVersion, strOEMCode, "1", strNote), SearchedControllerInfo))
            Else
                Dim objController As SearchedControllerInfo

                Dim bMACFound As Boolean = False

                ' The loop stops at the first entry with the same MAC. For "GNI0" that entry is
                ' kept and this reply is dropped. For any other command the old entry is removed,
                ' and the fresh one is appended at the end of the list.
                For i = 0 To ListDataSource.Count - 1
                    objController = ListDataSource.Item(i)

                    If objController.MacAddress = strMACAddress Then
                        If paCMD = "GNI0" Then
                            bMACFound = True
                            Exit For
                        Else
                            ListDataSource.RemoveAt(i)
                            bMACFound = False
                            Exit For
                        End If
                    End If

                Next

                ' The entry is added when no match was found, or when a match was just removed.
                If Not bMACFound Then
                    ListDataSource.Add(CType(New SearchedControllerInfo(strDestMACAddress, strDestIPAddress, strMACAddress, strDeviceType, strIPAddress, strGateWay, strSubnet, strPort3, strPort4, strDevicePassword, "H/W: " + strHardwareVersion + " - F/W: " + strSoftwareVersion, strOEMCode, "1", strNote), SearchedControllerInfo))
                End If
            End If


            ' Boards are added one at a time. Each is checked against every existing board entry,
            ' including boards added earlier in this same loop.
            For i = 0 To iExtBoardCount - 1

                If ListDataSourceExtBoard.Count = 0 Then
                    ListDataSourceExtBoard.Add(CType(New SearchedExtensionBoardInfo(strMACAddress, strExtBoardType(i), strExtBoardIndex(i), strExtBoardAddr(i), strExtBoardBaudRate(i), strExtBoardHWVer(i), strExtBoardFWVer(i)), SearchedExtensionBoardInfo))
                Else
                    Dim objExtBoard As SearchedExtensionBoardInfo
                    Dim bExists As Boolean = False
                    Dim j As Integer

                    For j = 0 To ListDataSourceExtBoard.Count - 1
                        objExtBoard = ListDataSourceExtBoard.Item(j)

                        ' The key is MAC + type name + index. A board already listed under that
                        ' key keeps its earlier address, baud rate and versions, whatever the
                        ' command.
                        If objExtBoard.MacAddress = strMACAddress And objExtBoard.ExtBoardType = strExtBoardType(i) And objExtBoard.ExtBoardIndex = strExtBoardIndex(i) Then
                            bExists = True
                            Exit For
                        End If
                    Next

                    If Not bExists Then
                        ListDataSourceExtBoard.Add(CType(New SearchedExtensionBoardInfo(strMACAddress, strExtBoardType(i), strExtBoardIndex(i), strExtBoardAddr(i), strExtBoardBaudRate(i), strExtBoardHWVer(i), strExtBoardFWVer(i)), SearchedExtensionBoardInfo))
                    End If
                End If

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the master grid to the first table of msController and attaches the extension-board
    ''' view as a detail level. dsController is used only to pass through when re-invoking; the
    ''' binding itself reads msController.
    ''' </summary>
    Private Sub setGridDataSource(ByVal dsController As DataSet)

        ' The wait cursor is set before the try block. It is reset at the end even when an
        ' exception was caught and ignored.
        Cursor.Current = Cursors.WaitCursor

        Try

            ' When called from a non-UI thread, Invoke runs this same method synchronously on the
            ' UI thread with the same argument. The call then falls through the outer branch
            ' without touching any controls.
            If grdSrchControllers.InvokeRequired Then
                Dim d As New SetListViewItemCallback(AddressOf setGridDataSource)
                Invoke(d, New Object() {dsController})
            Else
                ' BeginUpdate/EndUpdate batch the caption and width changes into a single repaint.
                gvControllerList.BeginUpdate()
                grdSrchControllers.DataSource = msController.Tables(0).DefaultView
                ' The level-tree node name must match a relation name in the bound data for
                ' DevExpress to show gvExtensionBoard as the child rows of each controller.
                grdSrchControllers.LevelTree.Nodes.Add("ExtensionBoard", gvExtensionBoard)
                ' Columns for the detail view are generated from the table named "MACAddress". The
                ' caption indexes below assume the seven-column order that
                ' SetDataTableExtensionBoard creates.
                gvExtensionBoard.PopulateColumns(msController.Tables("MACAddress"))

                ' The indexes follow SetDataTableController's column order. Column 9 ("Modified")
                ' gets no caption here, only a narrow width of 15.
                gvControllerList.Columns(0).Caption = "MAC Address"
                gvControllerList.Columns(1).Caption = "Device Type"
                gvControllerList.Columns(2).Caption = "IP Address"
                gvControllerList.Columns(3).Caption = "Gateway"
                gvControllerList.Columns(4).Caption = "Subnet Mask"
                gvControllerList.Columns(5).Caption = "Port"
                gvControllerList.Columns(6).Caption = "Web Port"
                gvControllerList.Columns(7).Caption = "Password"
                gvControllerList.Columns(8).Caption = "Version"
                gvControllerList.Columns(10).Caption = "Code"
                gvControllerList.Columns(11).Caption = "NP"

                gvControllerList.Columns(0).Width = 120
                gvControllerList.Columns(1).Width = 70
                gvControllerList.Columns(2).Width = 95
                gvControllerList.Columns(3).Width = 95
                gvControllerList.Columns(4).Width = 95
                gvControllerList.Columns(5).Width = 40
                gvControllerList.Columns(6).Width = 60
                gvControllerList.Columns(7).Width = 60
                gvControllerList.Columns(8).Width = 160
                gvControllerList.Columns(9).Width = 15
                gvControllerList.Columns(10).Width = 160
                gvControllerList.Columns(11).Width = 15
                gvControllerList.EndUpdate()


                gvExtensionBoard.BeginUpdate()

                gvExtensionBoard.Columns(0).Caption = "MAC Address"
                gvExtensionBoard.Columns(1).Caption = "Type"
                gvExtensionBoard.Columns(2).Caption = "Index"
                gvExtensionBoard.Columns(3).Caption = "Address"
                gvExtensionBoard.Columns(4).Caption = "Baud Rate"
                gvExtensionBoard.Columns(5).Caption = "H/W Ver."
                gvExtensionBoard.Columns(6).Caption = "F/W Ver."

                gvExtensionBoard.Columns(0).Width = 80
                gvExtensionBoard.Columns(1).Width = 80
                gvExtensionBoard.Columns(2).Width = 80
                gvExtensionBoard.Columns(3).Width = 80
                gvExtensionBoard.Columns(4).Width = 80
                gvExtensionBoard.Columns(5).Width = 80
                gvExtensionBoard.Columns(6).Width = 80

                ' The MAC column is hidden in the detail view because each board row is already
                ' shown under its controller's row.
                gvExtensionBoard.Columns(0).Visible = False

                gvExtensionBoard.EndUpdate()

            End If

        Catch ex As Exception

        End Try

        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Applies the same controller captions as setGridDataSource, and also gives column 9 a
    ''' single-space caption. The grid must already have at least twelve columns.
    ''' </summary>
    Private Sub LoadgvControllerCaption()

        gvControllerList.Columns(0).Caption = "MAC Address"
        gvControllerList.Columns(1).Caption = "Device Type"
        gvControllerList.Columns(2).Caption = "IP Address"
        gvControllerList.Columns(3).Caption = "Gateway"
        gvControllerList.Columns(4).Caption = "Subnet Mask"
        gvControllerList.Columns(5).Caption = "Port"
        gvControllerList.Columns(6).Caption = "Web Port"
        gvControllerList.Columns(7).Caption = "Password"
        gvControllerList.Columns(8).Caption = "Version"
        gvControllerList.Columns(9).Caption = " "
        gvControllerList.Columns(10).Caption = "Code"
        gvControllerList.Columns(11).Caption = "NP"

    End Sub

    ''' <summary>
    ''' Applies the extension-board captions for the seven columns in SetDataTableExtensionBoard
    ''' order, without changing widths or visibility.
    ''' </summary>
    Private Sub LoadgvExtensionBoardCaption()
        gvExtensionBoard.Columns(0).Caption = "MAC Address"
        gvExtensionBoard.Columns(1).Caption = "Type"
        gvExtensionBoard.Columns(2).Caption = "Index"
        gvExtensionBoard.Columns(3).Caption = "Address"
        gvExtensionBoard.Columns(4).Caption = "Baud Rate"
        gvExtensionBoard.Columns(5).Caption = "H/W Ver."
        gvExtensionBoard.Columns(6).Caption = "F/W Ver."
    End Sub

    ''' <summary>
    ''' Adds the twelve string columns of the controller table. Their order fixes the column indexes
    ''' the caption code relies on; for example, "Modified" is at index 9 and "NewProtocol" at index
    ''' 11.
    ''' </summary>
    Private Sub SetDataTableController(ByVal mtController As DataTable)
        With mtController
            .Columns.Add("MACAddress", GetType(String)) 'MAC Address
            .Columns.Add("DeviceType", GetType(String)) 'Device Type
            .Columns.Add("IPAddress", GetType(String)) 'IP Address
            .Columns.Add("Gateway", GetType(String)) 'Gateway
            .Columns.Add("SubnetMask", GetType(String)) 'Subnet mask
            .Columns.Add("Port", GetType(String))
            .Columns.Add("WebPort", GetType(String))
            .Columns.Add("Password", GetType(String)) 'Password

            .Columns.Add("Version", GetType(String)) 'Version

            .Columns.Add("Modified", GetType(String))

            .Columns.Add("OEMCode", GetType(String))        'OEM Code
            .Columns.Add("NewProtocol", GetType(String))    'NP


        End With
    End Sub

    ''' <summary>
    ''' Adds the seven string columns of the extension-board table. "MACAddress" comes first and
    ''' links each board row to its controller.
    ''' </summary>
    Private Sub SetDataTableExtensionBoard(ByVal mtExtensionBoard As DataTable)
        With mtExtensionBoard
            .Columns.Add("MACAddress", GetType(String)) 'MAC Address
            .Columns.Add("ExtensionBoard", GetType(String))
            .Columns.Add("Index", GetType(String))
            .Columns.Add("Address", GetType(String))
            .Columns.Add("BaudRate", GetType(String))
            .Columns.Add("HWVer", GetType(String))
            .Columns.Add("FWVer", GetType(String)) 'Version

        End With
    End Sub

    ''' <summary>
    ''' The End statement stops the whole application immediately when this form closes, including
    ''' any other threads. Dispose and Finalize are not invoked.
    ''' </summary>
    Private Sub frmDNXFWDN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

End Class
