' Refreshes the map view's expansion-board input and output status from packed status strings, and
' sends manual lock, unlock, fire-release and arm/disarm commands for rows selected in a grid. The
' two display methods scan every grid row and match rows on system work, device, board type and
' board index. For each match they read one status character at the row's ID minus one, write a
' status text into the grid and swap the image of the first visible map picture whose tag carries
' that row's name. The two upload methods find the local IPv4 address. For each selected row they
' look up the device in System_Device, start communication with it, insert upload data and record
' a user control event. They then open a CommunicationStatus window when at least one command was
' inserted.
Option Strict Off
Option Explicit On
Imports System.Net
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Ports
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports CyteTecon

'//------------------------
'//ขึ้นระบบ DevExpress v122
'//------------------------

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Updates input status for one expansion board. Only rows whose status type equals
    ''' paInputStatusType are touched, and paLogInputStatus holds one status character per input,
    ''' indexed by InputID minus one. Example: type "10", status "0100000000000000", row InputID 2
    ''' reads character "1", giving text itm0251 and image INP_ON.png.
    ''' </summary>
    Private Sub DisplayExpansionInputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paExpBoardType As String, ByVal paExpBoardIndex As String, ByVal paInputStatusType As String, ByVal paLogInputStatus As String)

        Dim carray As Char()
        Dim varray As Char()
        Dim strInps As String = Nothing
        Dim mysysworkid As Object
        Dim myExpBoardIndex As Object
        Dim myExpBoardType As Object
        Dim myDeviceID As Object
        Dim myInputID As Object
        Dim myInputStatus As Object
        Dim myInputstatustype As Object
        Dim myInputName As Object
        Dim laststatus As String
        Dim displayInp As String

        ' Type "10" fills carray and type "20" fills varray, leaving the other array empty. The
        ' row loop reads only the array for the row's own type, which must equal paInputStatusType
        ' to pass the match below. Any other type skips all work by jumping to cleanup.
        Select Case paInputStatusType
            Case "10"
                carray = paLogInputStatus.ToCharArray
                varray = "".ToCharArray
            Case "20"
                carray = "".ToCharArray
                varray = paLogInputStatus.ToCharArray
            Case Else
                GoTo cleanup
        End Select

        ' Under Option Strict Off the "16" and "4" strings are converted to numbers for this
        ' comparison. Any other length leaves the grid unchanged.
        If paLogInputStatus.Length <> "16" And paLogInputStatus.Length <> "4" Then
            Exit Sub
        End If

        Try
            ' BeginUpdate and BeginDataUpdate hold repaints and data refreshes until the matching
            ' End calls, which both the normal path and the Catch make.
            gvMapMoInput.BeginUpdate()
            gvMapMoInput.BeginDataUpdate()
            ' With the active filter off, DataRowCount and the row handles also cover rows the
            ' user has filtered out, so hidden inputs are updated too. The filter is switched back
            ' on after the loop.
            gvMapMoInput.ActiveFilterEnabled = False

            For intRow = 0 To gvMapMoInput.DataRowCount - 1
                gvMapMoInput.ExpandMasterRow(intRow, 0)
                mysysworkid = gvMapMoInput.GetRowCellValue(intRow, "SystemWorkID")
                myDeviceID = gvMapMoInput.GetRowCellValue(intRow, "DeviceID")
                myExpBoardType = gvMapMoInput.GetRowCellValue(intRow, "ExpBoardType")
                myExpBoardIndex = gvMapMoInput.GetRowCellValue(intRow, "ExpBoardIndex")
                myInputID = gvMapMoInput.GetRowCellValue(intRow, "InputID")
                myInputstatustype = gvMapMoInput.GetRowCellValue(intRow, "InputStatusType")
                myInputStatus = gvMapMoInput.GetRowCellValue(intRow, "InputStatus")
                myInputName = gvMapMoInput.GetRowCellValue(intRow, "InputName")

                strInps = ""
                ' Object cells are compared late-bound with the String parameters. A row must
                ' match all five keys: system work, device, board type, board index and status
                ' type.
                If mysysworkid = paSystemWorkID And myDeviceID = paDeviceID And myExpBoardType = paExpBoardType And myExpBoardIndex = paExpBoardIndex And myInputstatustype = paInputStatusType Then
                    ' For type "10", characters 0 to 3 and 9 map to status texts, and any other
                    ' character maps to an empty text.
                    If myInputstatustype = "10" Then
                        laststatus = carray(CInt(myInputID) - 1)
                        Select Case laststatus
                            Case "0"
                                strInps = itm0250
                            Case "1"
                                strInps = itm0251
                            Case "2"
                                strInps = itm0252
                            Case "3"
                                strInps = itm0253
                            Case "9"
                                strInps = itmucim0
                            Case Else
                                strInps = ""
                        End Select
                    Else
                        ' Type "20" recognizes only 0, 1 and 9 for the text, while the image
                        ' choice below still maps 2 and 3 to the cut and short images.
                        laststatus = varray(CInt(myInputID) - 1)
                        Select Case laststatus
                            Case "0"
                                strInps = itm0250
                            Case "1"
                                strInps = itm0251
                            Case "9"
                                strInps = itmucim0
                            Case Else
                                strInps = ""
                        End Select
                    End If
                    ' The cell is overwritten even when the text is empty, which clears an
                    ' unrecognized status.
                    gvMapMoInput.SetRowCellValue(intRow, "InputStatus", strInps)

                    ' Searches the map for the picture that represents this input. Each child
                    ' control is treated as a PictureEdit, and only visible ones are compared.
                    Dim intCount As Integer = peMapMo.Controls.Count()
                    For intCtrlCount As Integer = 0 To intCount - 1
                        Dim me_pic As DevExpress.XtraEditors.PictureEdit = peMapMo.Controls(intCtrlCount)
                        If me_pic.Visible = True Then
                            displayInp = CStr(me_pic.Tag)
                            ' The input name is the part of the Tag before the ChrW(9670)
                            ' separator. Example: "Gate" & ChrW(9670) & "x" yields "Gate", and a
                            ' Tag without the separator is used whole.
                            displayInp = displayInp.Split(ChrW(9670))(0).ToString
                            If displayInp = myInputName Then
                                Dim oldImage As System.Drawing.Image = me_pic.Image
                                ' Character 9 and unknown characters fall back to INP_OFF.png. The
                                ' images come from manifest resources located through this form's
                                ' type.
                                Select Case laststatus
                                    Case "0"
                                        me_pic.Image = New Bitmap(Me.GetType, "INP_OFF.png")
                                    Case "1"
                                        me_pic.Image = New Bitmap(Me.GetType, "INP_ON.png")
                                    Case "2"
                                        me_pic.Image = New Bitmap(Me.GetType, "INP_CUT.png")
                                    Case "3"
                                        me_pic.Image = New Bitmap(Me.GetType, "INP_SHRT.png")
                                    Case Else
                                        me_pic.Image = New Bitmap(Me.GetType, "INP_OFF.png")
                                End Select
                                ' The previous image is disposed only after the new one is
                                ' assigned, and only when it is a different object. This releases
                                ' its GDI resources without disposing the image the picture now
                                ' shows.
                                If oldImage IsNot Nothing AndAlso oldImage IsNot me_pic.Image Then oldImage.Dispose()
                                ' Only the first visible picture with a matching name is updated.
                                Exit For
                            End If
                        End If
                    Next
                End If

            Next

            gvMapMoInput.ActiveFilterEnabled = True
            gvMapMoInput.EndDataUpdate()
            gvMapMoInput.EndUpdate()
        Catch ex As Exception
            ' Any exception in the loop stops the remaining rows silently. Examples are an InputID
            ' past the end of the status string or a map control that is not a PictureEdit. These
            ' calls restore the filter and update state that the Try changed.
            gvMapMoInput.ActiveFilterEnabled = True
            gvMapMoInput.EndDataUpdate()
            gvMapMoInput.EndUpdate()
        End Try

' Target of the jump for an unknown status type; nothing runs after it.
cleanup:

    End Sub

    ''' <summary>
    ''' Output counterpart of the input method. It has no status type, matches rows on four keys and
    ''' reads the character at OutputID minus one. Example: status "0010000000000000" with OutputID
    ''' 3 reads "1".
    ''' </summary>
    Private Sub DisplayExpansionOutputStatus(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paExpBoardType As String, ByVal paExpBoardIndex As String, ByVal paLogOutputStatus As String)

        Dim carray As Char()
        carray = paLogOutputStatus.ToCharArray

        Dim strOups As String = Nothing
        Dim mysysworkid As Object
        Dim myExpBoardIndex As Object
        Dim myExpBoardType As Object
        Dim myDeviceID As Object
        Dim myOutputID As Object
        Dim myOutputType As Object
        Dim myOutputName As Object
        Dim myOutputStatus As Object
        Dim laststatus As Char
        Dim displayOup As String

        ' Only a 16-character status is accepted; any other length returns before the grid is
        ' touched.
        If paLogOutputStatus.Length <> "16" Then
            Exit Sub
        End If


        Try
            gvMapMoOutput.BeginUpdate()
            gvMapMoOutput.BeginDataUpdate()
            ' As in the input method, the filter is lifted so filtered-out rows are updated as
            ' well.
            gvMapMoOutput.ActiveFilterEnabled = False
            For intRow = 0 To gvMapMoOutput.DataRowCount - 1
                gvMapMoOutput.ExpandMasterRow(intRow, 0)
                mysysworkid = gvMapMoOutput.GetRowCellValue(intRow, "SystemWorkID")
                myDeviceID = gvMapMoOutput.GetRowCellValue(intRow, "DeviceID")
                myExpBoardType = gvMapMoOutput.GetRowCellValue(intRow, "ExpBoardType")
                myExpBoardIndex = gvMapMoOutput.GetRowCellValue(intRow, "ExpBoardIndex")
                myOutputID = gvMapMoOutput.GetRowCellValue(intRow, "OutputID")
                myOutputType = gvMapMoOutput.GetRowCellValue(intRow, "OutputType")
                myOutputStatus = gvMapMoOutput.GetRowCellValue(intRow, "OutputStatus")
                myOutputName = gvMapMoOutput.GetRowCellValue(intRow, "OutputName")


                If mysysworkid = paSystemWorkID And myDeviceID = paDeviceID And myExpBoardType = paExpBoardType And myExpBoardIndex = paExpBoardIndex Then
                    ' laststatus is a Char, and the Case labels compare it with one-character
                    ' strings.
                    laststatus = carray(CInt(myOutputID) - 1)

                    ' Outputs whose OutputType equals itm0052 use the itm0160/itm0161 texts, and
                    ' others use itm0260/itm0261. In both sets, 1 and 2 share one text, 3 gives
                    ' itmucom2 and anything else gives an empty text.
                    If myOutputType = itm0052 Then
                        Select Case laststatus
                            Case "0"
                                strOups = itm0160
                            Case "1"
                                strOups = itm0161
                            Case "2" 'lock กำลังจะปลดล็อค
                                strOups = itm0161
                            Case "3"
                                strOups = itmucom2
                            Case Else
                                strOups = ""
                        End Select
                    Else
                        Select Case laststatus
                            Case "0"
                                strOups = itm0260
                            Case "1"
                                strOups = itm0261
                            Case "2"
                                strOups = itm0261
                            Case "3"
                                strOups = itmucom2
                            Case Else
                                strOups = ""
                        End Select
                    End If

                    ' Written even when empty, so an unrecognized character clears the previous
                    ' status.
                    gvMapMoOutput.SetRowCellValue(intRow, "OutputStatus", strOups)

                    Dim intCount As Integer = peMapMo.Controls.Count()
                    For intCtrlCount As Integer = 0 To intCount - 1
                        Dim me_pic As DevExpress.XtraEditors.PictureEdit = peMapMo.Controls(intCtrlCount)
                        If me_pic.Visible = True Then
                            displayOup = CStr(me_pic.Tag)
                            displayOup = displayOup.Split(ChrW(9670))(0).ToString
                            If displayOup = myOutputName Then
                                Dim oldImage As System.Drawing.Image = me_pic.Image
                                ' Only 1 and 2 show OUP_ON.png; 0, 3 and every other character
                                ' show OUP_OFF.png.
                                Select Case laststatus
                                    Case "0"
                                        me_pic.Image = New Bitmap(Me.GetType, "OUP_OFF.png")
                                    Case "1", "2"
                                        me_pic.Image = New Bitmap(Me.GetType, "OUP_ON.png")
                                    Case Else
                                        me_pic.Image = New Bitmap(Me.GetType, "OUP_OFF.png")
                                End Select
                                ' Disposes the replaced image unless it is the same object now
                                ' shown, then stops at the first matching picture.
                                If oldImage IsNot Nothing AndAlso oldImage IsNot me_pic.Image Then oldImage.Dispose()
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next

            gvMapMoOutput.ActiveFilterEnabled = True
            gvMapMoOutput.EndDataUpdate()
            gvMapMoOutput.EndUpdate()

        Catch ex As Exception
            ' An error inside the loop stops the scan silently, and the grid's filter and update
            ' state are restored here.
            gvMapMoOutput.ActiveFilterEnabled = True
            gvMapMoOutput.EndDataUpdate()
            gvMapMoOutput.EndUpdate()
        End Try

    End Sub


    ''' <summary>
    ''' Sends manual lock, manual unlock or fire-release commands for each selected row of grdType.
    ''' grdType is either the grid named gvMapMoDoor or an output grid. paOutputTime is used only as
    ''' the unlock activation duration, and blnShowUploadStatus decides whether the status window
    ''' opens.
    ''' </summary>
    Private Sub UploadOutputOperationCommandToDevice(ByVal grdType As DevExpress.XtraGrid.Views.Grid.GridView, ByVal paOutputMode As String, ByVal paOutputTime As String, ByVal blnShowUploadStatus As Boolean)

        Dim mysysworkid As Object
        Dim myExpBoardIndex As String = ""
        Dim myExpBoardType As String = ""
        Dim myDeviceID As Object
        Dim myOutputID As String = ""
        Dim myOutputType As String = ""
        Dim myDoorRelay As Object
        Dim myDeviceIP As String
        Dim myDeviceName As String = ""
        Dim myDeviceAccount As String
        Dim mySenderIPAddress As String = ""
        Dim myActivationDuration As String = "0"
        Dim myMonitorActiveDuration As String = "0"
        Dim myDoorControlLockStatus As String = "0"
        Dim myMonitorIdleDuration As String = "0"
        Dim myOutputModeName As String = ""
        Dim myProtocolType As String = ""
        Dim myCommandNumber As String

        Dim myDoorID As String = ""
        Dim myDoorName As String = ""
        Dim myOutputName As String = ""
        Dim myLocationArea As String = ""
        Dim myLocationFloor As String = ""
        Dim myCheckCommand As String = ""
        Dim intUploadCount As Integer = 0

        ' The wait cursor is reset to default on both the normal and the error path.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The first IPv4 address of this host becomes the sender address for every command and for
        ' the status window. If the host has none, it stays empty.
        Dim localhost As System.Net.IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim i As Integer
        For i = 0 To localhost.AddressList.Length - 1
            If localhost.AddressList(i).AddressFamily = Sockets.AddressFamily.InterNetwork Then
                mySenderIPAddress = localhost.AddressList(i).ToString
                Exit For
            End If
        Next

        Try


            ' Set up control sequence based on mode
            Select Case paOutputMode
                ' "FIRE_RELEASE" is tested first as a string. The numeric Case labels then convert
                ' paOutputMode to a number, so any other non-numeric mode throws and the Catch
                ' shows the message. Lock and fire release send zero durations. Unlock sends lock
                ' status 1 with paOutputTime as the activation duration, so mode "1" with time "5"
                ' sends 1 and 5.
                Case "FIRE_RELEASE"
                    myDoorControlLockStatus = "0"
                    myActivationDuration = "0"
                    myMonitorActiveDuration = "0"
                    myMonitorIdleDuration = "0"
                Case 0 ' Manual lock
                    myDoorControlLockStatus = "0"
                    myActivationDuration = "0"
                    myMonitorActiveDuration = "0"
                    myMonitorIdleDuration = "0"
                Case 1 ' Manual unlock
                    myDoorControlLockStatus = "1"
                    myActivationDuration = CStr(paOutputTime)
                    myMonitorActiveDuration = "0"
                    myMonitorIdleDuration = "0"
            End Select

            ' For each selected door in the door list, send a control message to the applicable controller
            For i = 0 To grdType.DataRowCount - 1
                grdType.ExpandMasterRow(i, 0)
                ' Only selected rows produce commands; ExpandMasterRow runs for every row,
                ' selected or not.
                If grdType.IsRowSelected(i) Then
                    mysysworkid = grdType.GetRowCellValue(i, "SystemWorkID")
                    myDeviceID = grdType.GetRowCellValue(i, "DeviceID")
                    myExpBoardType = CType(grdType.GetRowCellValue(i, "ExpBoardType"), String) ''
                    myExpBoardIndex = CType(grdType.GetRowCellValue(i, "ExpBoardIndex"), String) ''

                    ' The grid's Name picks the branch. Door rows take the relay from DoorRelay
                    ' and use protocol types 00/01, while other grids use OutputID and 10/11. Fire
                    ' release is 20 for both. Protocol type and mode name are used only for the
                    ' control event log.
                    If grdType.Name = "gvMapMoDoor" Then
                        myDoorRelay = grdType.GetRowCellValue(i, "DoorRelay")
                        myCheckCommand = "u"
                        Select Case paOutputMode
                            Case "FIRE_RELEASE"
                                myProtocolType = "20"
                                myOutputModeName = itmuc20
                            Case 0 ' Manual lock
                                myProtocolType = "00"
                                myOutputModeName = itmuc00
                            Case 1 ' Manual unlock
                                myProtocolType = "01"
                                myOutputModeName = itmuc01
                        End Select
                        myDoorID = CType(grdType.GetRowCellValue(i, "DoorID"), String)
                        myDoorName = CType(grdType.GetRowCellValue(i, "DoorName"), String)
                        myLocationArea = CType(grdType.GetRowCellValue(i, "DoorLocationArea"), String)
                        myLocationFloor = CType(grdType.GetRowCellValue(i, "DoorLocationFloor"), String)
                    Else
                        myDoorRelay = grdType.GetRowCellValue(i, "OutputID")
                        myCheckCommand = "u"
                        Select Case paOutputMode
                            Case "FIRE_RELEASE"
                                myProtocolType = "20"
                                myOutputModeName = itmuc20
                            Case 0 ' Manual lock
                                myProtocolType = "10"
                                myOutputModeName = itmuc10
                            Case 1 ' Manual unlock
                                myProtocolType = "11"
                                myOutputModeName = itmuc11
                        End Select
                        myOutputID = CType(grdType.GetRowCellValue(i, "OutputID"), String)
                        myOutputType = CType(grdType.GetRowCellValue(i, "OutputType"), String)
                        myOutputName = CType(grdType.GetRowCellValue(i, "OutputName"), String)
                        myLocationArea = CType(grdType.GetRowCellValue(i, "OutputLocationArea"), String)
                        myLocationFloor = CType(grdType.GetRowCellValue(i, "OutputLocationFloor"), String)
                    End If

                    ' Account, IP and name come from three separate System_Device lookups keyed by
                    ' DeviceID.
                    myDeviceAccount = getFieldValue("SystemWorkID", "System_Device", "DeviceID", CStr(myDeviceID))
                    myDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", CStr(myDeviceID))
                    myDeviceName = getFieldValue("DeviceName", "System_Device", "DeviceID", CStr(myDeviceID))

                    ' Connect to the receiving controller
                    CommunicationModuleControl(mySenderIPAddress, myDeviceIP, "RSTART", myDeviceAccount, CStr(myDeviceID))

                    ' The connection above is started for every selected row, even one without a
                    ' relay. Only rows with a relay value are counted, sent a command and logged;
                    ' a missing cell compares equal to "".
                    If myDoorRelay <> "" Then ' If the GC has an output set for this door
                        intUploadCount += 1
                        ' Rows with empty board type and index send OPC0 with the relay value as
                        ' the address. Other rows send OPC1 with an address built from the board
                        ' index and the relay.
                        If myExpBoardType = "" And myExpBoardIndex = "" Then
                            myCommandNumber = "OPC0"
                            InsertUploadDataToDevice(mysysworkid, CStr(myDeviceID), mySenderIPAddress, myDeviceIP, myCommandNumber, CStr(myDoorRelay), CStr(myDoorControlLockStatus), CStr(myActivationDuration), CStr(myMonitorActiveDuration), CStr(myMonitorIdleDuration), "", "SW")
                        Else
                            myCommandNumber = "OPC1"

                            Dim mypart1 As String = "1"
                            Dim mypart2 As String = "1"
                            Dim mypart3 As String = myExpBoardIndex
                            Dim mypart4 As String = "00"
                            Dim mypart5 As String = "0"
                            ' Pads the relay to two digits: "3" becomes "03" and "12" stays "12".
                            ' A longer value keeps only its last two characters.
                            Dim mypart6 As String = Strings.Right("00" & myDoorRelay, 2)
                            Dim mypart7 As String = "00"
                            ' Example: board index "2" and relay "3" give
                            ' "1"&"1"&"2"&"00"&"0"&"03"&"00" = "1120000300". The board type does
                            ' not enter the address.
                            Dim myAddressMB As String = mypart1 & mypart2 & mypart3 & mypart4 & mypart5 & mypart6 & mypart7
                            InsertUploadDataToDevice(mysysworkid, CStr(myDeviceID), mySenderIPAddress, myDeviceIP, myCommandNumber, myAddressMB, CStr(myDoorControlLockStatus), CStr(myActivationDuration), CStr(myMonitorActiveDuration), CStr(myMonitorIdleDuration), "", "SW")
                        End If
                        ' Each inserted command is logged with the current login ID and name,
                        ' together with the device and the door or output details read above.
                        ' Unused fields are passed as empty strings.
                        InsertUserControlEvent(mysysworkid, CStr(myDeviceID), myCheckCommand, myProtocolType, myOutputModeName, "", "", "", "", "", CStr(myDeviceID), myDeviceIP, myDeviceName, "", "", CStr(myDoorID), myDoorName, "", myOutputID, "", myOutputName, myLocationArea, myLocationFloor, gLoginID, gLoginName, gLoginName, "", "", "", "", "", "")
                    End If
                End If
            Next

            System.Windows.Forms.Cursor.Current = Cursors.Default ' Reset busy indicator

            ' If any command was uploaded, display the status in the upload status panel accordingly
            If intUploadCount <> 0 And blnShowUploadStatus = True Then
                ' Opens only when at least one command was inserted and the caller asked for it.
                ' The window gets the sender address and type DEVICE_CONTROL and is shown owned by
                ' this form without blocking.
                Dim frmStatus As CommunicationStatus = New CommunicationStatus
                frmStatus.gSenderIPAddress = mySenderIPAddress
                frmStatus.gCommunicationType = "DEVICE_CONTROL"
                frmStatus.gCommunicationTypeName = lbMapViewTitle.Text
                frmStatus.Show(Me)
            End If

        Catch ex As Exception
            ' Any exception, such as a failed lookup, a failed connection or a non-numeric mode,
            ' aborts the remaining rows. Commands inserted for earlier rows stay inserted.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Arms or disarms the entry reader of each selected door row. paProtocolType is passed to
    ''' InsertUploadDataToDevice as the command number, and paArmDisarmMode is the numeric mode.
    ''' Mode 0 is logged as protocol type 02 with itmuc02, and any other number as 03 with itmuc03.
    ''' </summary>
    Private Sub UploadArmDisarmCommandToDevice(ByVal grdType As DevExpress.XtraGrid.Views.Grid.GridView, ByVal paProtocolType As String, ByVal paArmDisarmMode As String)

        Dim mysysworkid As Object
        Dim myDeviceID As Object
        Dim myReaderID As Object
        Dim myDeviceIP As String = ""
        Dim myDeviceName As String = ""
        Dim myDeviceAccount As String = ""
        Dim mySenderIPAddress As String = ""
        Dim blnAtLeastOneSelected As Boolean = False
        Dim myDoorID As String = ""
        Dim myDoorName As String = ""
        Dim myProtocolType As String = ""
        Dim myModeName As String = ""
        Dim myLocationArea As String = ""
        Dim myLocationFloor As String = ""
        Dim myCheckCommand As String = ""
        Dim intUploadCount As Integer = 0

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Same sender lookup as the output upload: the first IPv4 address of this host, or empty
        ' if there is none.
        Dim localhost As System.Net.IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim i As Integer
        For i = 0 To localhost.AddressList.Length - 1
            If localhost.AddressList(i).AddressFamily = Sockets.AddressFamily.InterNetwork Then
                mySenderIPAddress = localhost.AddressList(i).ToString
                Exit For
            End If
        Next

        Try

            ' For each selected member in the door list, send the control message to the applicable controller
            For i = 0 To grdType.DataRowCount - 1
                grdType.ExpandMasterRow(i, 0)
                If grdType.IsRowSelected(i) Then
                    mysysworkid = grdType.GetRowCellValue(i, "SystemWorkID")
                    myDeviceID = grdType.GetRowCellValue(i, "DeviceID")
                    ' The door's DoorEntryReader is the address sent with the command.
                    myReaderID = grdType.GetRowCellValue(i, "DoorEntryReader")
                    myDeviceAccount = getFieldValue("SystemWorkID", "System_Device", "DeviceID", CStr(myDeviceID))
                    myDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", CStr(myDeviceID))
                    myDeviceName = getFieldValue("DeviceName", "System_Device", "DeviceID", CStr(myDeviceID))
                    myCheckCommand = "u"
                    ' CInt(False) is 0, so mode "0" yields "02" and, for example, "1" yields "03".
                    ' A non-numeric mode makes CDbl throw, and the Catch below reports it.
                    myProtocolType = CStr(IIf(CDbl(paArmDisarmMode) = CInt(False), "02", "03"))
                    myModeName = CStr(IIf(CDbl(paArmDisarmMode) = CInt(False), itmuc02, itmuc03))
                    myDoorID = CType(grdType.GetRowCellValue(i, "DoorID"), String)
                    myDoorName = CType(grdType.GetRowCellValue(i, "DoorName"), String)
                    myLocationArea = CType(grdType.GetRowCellValue(i, "DoorLocationArea"), String)
                    myLocationFloor = CType(grdType.GetRowCellValue(i, "DoorLocationFloor"), String)

                    ' Connect to the receiving controller
                    CommunicationModuleControl(mySenderIPAddress, myDeviceIP, "RSTART", myDeviceAccount, CStr(myDeviceID))

                    ' Rows without an entry reader are connected to but get no command or log
                    ' entry; a missing cell compares equal to "".
                    If myReaderID <> "" Then ' If the GC has a reader for this door
                        intUploadCount += 1
                        ' The lock status slot is fixed at "0", and the mode goes into the slot
                        ' that output commands use for activation duration. The remaining duration
                        ' slots are empty.
                        InsertUploadDataToDevice(mysysworkid, CStr(myDeviceID), mySenderIPAddress, myDeviceIP, paProtocolType, CStr(myReaderID), "0", paArmDisarmMode, "", "", "", "SW")
                        InsertUserControlEvent(mysysworkid, CStr(myDeviceID), myCheckCommand, myProtocolType, myModeName, "", "", "", "", "", CStr(myDeviceID), myDeviceIP, myDeviceName, "", "", myDoorID, myDoorName, "", "", "", "", myLocationArea, myLocationFloor, gLoginID, gLoginName, gLoginName, "", "", "", "", "", "")
                    End If

                    ' Set for every selected row whether or not it has a reader. A nonzero count
                    ' already implies a selected row, so the check below effectively depends on
                    ' intUploadCount.
                    blnAtLeastOneSelected = True
                End If
            Next

            System.Windows.Forms.Cursor.Current = Cursors.Default ' Reset busy indicator

            ' If any command was uploaded, display the status in the upload status panel accordingly
            If intUploadCount <> 0 And blnAtLeastOneSelected = True Then
                Dim frmStatus As CommunicationStatus = New CommunicationStatus
                frmStatus.gSenderIPAddress = mySenderIPAddress
                ' Tags the status window with ARM_DISARM_CONTROL, and the map title becomes its
                ' display name.
                frmStatus.gCommunicationType = "ARM_DISARM_CONTROL"
                frmStatus.gCommunicationTypeName = lbMapViewTitle.Text
                frmStatus.Show(Me)
            End If

        Catch ex As Exception
            ' Any exception aborts the remaining rows and is shown in a message box; rows
            ' processed earlier keep their inserted commands.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
