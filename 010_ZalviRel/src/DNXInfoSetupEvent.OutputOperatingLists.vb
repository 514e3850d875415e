' Loads the local and global output operations set up for one event from the database and shows
' them in DevExpress grids on the form. The event can be a system event, a reader event, an input
' event, or an input's link device. ShowLocalOutputOperatingList and ShowGlobalOutputOperatingList
' use the grid-view type string to choose a target grid, a fresh ArrayList field, a device ID, an
' event type and an event ID, and they clear the edit fields through the OutputOperationEnable
' helpers. Each then queries through cmdExcuteReader and turns every row into a LocalOutputOP or
' GlobalOutputOP holding display text. The finished list goes to setLocalOutputGridDataSource or
' setGlobalOutputGridDataSource, which binds it and captions the columns by position. Both loaders
' read the form fields m_DeviceID, m_ReaderID and m_InputID, and the input modes also write
' m_InputStautsType.
Imports CyteTecon

Partial Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' strGridViewType picks one of six modes. strDeviceName is used only by the two link modes to
    ''' find their device, and strEventNo only filters the non-link queries.
    ''' </summary>
    Private Sub ShowLocalOutputOperatingList(ByVal strGridViewType As String, _
                                             ByVal strSystemWorkID As String, _
                                             ByVal strDeviceName As String, _
                                             ByVal strEventNo As String)
        Dim cSEvent As System.Data.OleDb.OleDbDataReader
        Dim grdView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim strLocalOutputID As String
        Dim strLocalOutputName As String
        Dim strLocalOPMode As String
        Dim strLocalOPTimeON As String
        Dim strLocalOPTimeOFF As String
        Dim strLocalOPCount As String
        Dim strDeviceID As String
        Dim strEventType As String
        Dim strEventID As String
        Dim strSQL As String

        ' Each mode sets its own event type and ID. A system event uses type "3" with event ID
        ' "1", a reader event uses "0" with m_ReaderID, and Input4 and Input2 use "1" and "2" with
        ' m_InputID. The link modes use "0" and "1". Each mode swaps in a new ArrayList, so rows
        ' from an earlier call are not carried over.
        Select Case strGridViewType
            Case "SystemEventOP"
                SystemEventLocalOPOutputDataSource = New ArrayList
                grdView = gvCoLocalOP
                strDeviceID = m_DeviceID
                strEventType = "3"
                strEventID = "1"
                OutputOperationEnableDevice(False)

            Case "ReaderEventOP"
                ReaderEventLocalOPOutputDataSource = New ArrayList
                grdView = gvRdLocalOP
                strDeviceID = m_DeviceID
                strEventType = "0"
                strEventID = m_ReaderID
                OutputOperationEnableReader(False)

            Case "Input4EventOP"
                InputEventLocalOPOutputDataSource = New ArrayList
                grdView = gvInLocalOP
                strDeviceID = m_DeviceID
                strEventType = "1"
                ' The form keeps the same value as strEventType here, so the input status type of
                ' the list last shown stays available to other code on the form.
                m_InputStautsType = "1"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case "Input2EventOP"
                InputEventLocalOPOutputDataSource = New ArrayList
                grdView = gvInLocalOP
                strDeviceID = m_DeviceID
                strEventType = "2"
                m_InputStautsType = "2"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case "Input4EventLinkOP"
                InputEventLocalLinkOPOutputDataSource = New ArrayList
                grdView = gvInLocalLinkOP
                ' A link mode looks up its device by name through getDeviceID with "Input" rather
                ' than using m_DeviceID, so the query and the output name lookups below both use
                ' the linked device.
                strDeviceID = getDeviceID(strDeviceName, "Input")
                strEventType = "0"
                m_InputStautsType = "0"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case "Input2EventLinkOP"
                InputEventLocalLinkOPOutputDataSource = New ArrayList
                grdView = gvInLocalLinkOP
                strDeviceID = getDeviceID(strDeviceName, "Input")
                strEventType = "1"
                m_InputStautsType = "1"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case Else
                grdView = Nothing
                strDeviceID = ""
                strEventType = ""
                strEventID = ""
                OutputOperationEnableDevice(False)
                OutputOperationEnableReader(False)
                OutputOperationEnableInput(False)
        End Select

        ' Columns are cleared before rebinding so that binding the new list builds them afresh.
        ' setLocalOutputGridDataSource depends on this, because it addresses the columns by index.
        grdView.Columns.Clear()
        ' Non-link modes filter on event type, event ID and event number. The link table is
        ' filtered on InputStatusType and InputID instead, which receive the same type and ID
        ' values, and it has no EventNo filter.
        If (strGridViewType <> "Input4EventLinkOP") And (strGridViewType <> "Input2EventLinkOP") Then
            strSQL = "SELECT * FROM System_Device_Event_Local_Output_Time"
            strSQL = strSQL & " WHERE"
            ' Every value is wrapped as a Unicode literal with its single quotes doubled, so an ID
            ' such as A'1 is sent as N'A''1'.
            strSQL = strSQL & " SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND"
            strSQL = strSQL & " DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND"
            strSQL = strSQL & " EventType = N'" & Replace(strEventType, "'", "''") & "' AND"
            strSQL = strSQL & " EventID = N'" & Replace(strEventID, "'", "''") & "' AND"
            strSQL = strSQL & " EventNo = N'" & Replace(strEventNo, "'", "''") & "'"
            strSQL = strSQL & " ORDER BY LocalOutputID"
        Else
            ' Input Event link device
            strSQL = "SELECT * FROM System_Device_Event_Input_Local_Link_Output_Time"
            strSQL = strSQL & " WHERE"
            strSQL = strSQL & " SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND"
            strSQL = strSQL & " DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND"
            strSQL = strSQL & " InputStatusType = N'" & Replace(strEventType, "'", "''") & "' AND"
            strSQL = strSQL & " InputID = N'" & Replace(strEventID, "'", "''") & "'"
            strSQL = strSQL & " ORDER BY LocalOutputID"
        End If
        ' When cmdExcuteReader returns Nothing, no rows are built and nothing is bound. The grid
        ' then keeps the columns that were just cleared, and there is no reader to close.
        cSEvent = cmdExcuteReader(strSQL)

        If cSEvent Is Nothing = False Then
            While cSEvent.Read
                strLocalOutputID = cSEvent.Item("LocalOutputID")
                ' The display name is looked up row by row from the device and the output ID. In
                ' link mode the device is the linked input device resolved above.
                strLocalOutputName = getName(strDeviceID, strLocalOutputID, "Output")

                ' Mode codes 0 to 9 map in order to itm0061 through itm0070. Any other code falls
                ' back to itm0064, which is the same text shown for mode 3.
                Select Case cSEvent.Item("LocalOutputMode")

                    Case 0
                        strLocalOPMode = itm0061

                    Case 1
                        strLocalOPMode = itm0062

                    Case 2
                        strLocalOPMode = itm0063

                    Case 3
                        strLocalOPMode = itm0064

                    Case 4
                        strLocalOPMode = itm0065

                    Case 5
                        strLocalOPMode = itm0066

                    Case 6
                        strLocalOPMode = itm0067

                    Case 7
                        strLocalOPMode = itm0068

                    Case 8
                        strLocalOPMode = itm0069

                    Case 9
                        strLocalOPMode = itm0070

                    Case Else
                        strLocalOPMode = itm0064
                End Select

                ' A stored value of 65535 is shown as itm1005 instead of a number. Any other value
                ' gets the time unit itm1002 appended, so 30 becomes "30 " followed by itm1002.
                ' IIf evaluates both branches, so the concatenation is also built when the value
                ' is 65535.
                strLocalOPTimeON = IIf(cSEvent.Item("LocalOutputOnTime") = "65535", _
                                       itm1005, _
                                       cSEvent.Item("LocalOutputOnTime") & " " & itm1002)

                strLocalOPTimeOFF = IIf(cSEvent.Item("LocalOutputOffTime") = "65535", _
                                        itm1005, _
                                       cSEvent.Item("LocalOutputOffTime") & " " & itm1002)

                ' The operation count follows the same 65535 rule, but it appends the count unit
                ' itm1004 instead of the time unit.
                strLocalOPCount = IIf(cSEvent.Item("LocalOutputOperationCount") = "65535", _
                                      itm1005, _
                                      cSEvent.Item("LocalOutputOperationCount") & " " & itm1004)

                ' Each row goes into the list chosen at the top. Input4 and Input2 share one list,
                ' and the two link modes share another.
                Select Case strGridViewType
                    Case "SystemEventOP"
                        SystemEventLocalOPOutputDataSource.Add(New LocalOutputOP(strLocalOutputID, strLocalOutputName, strLocalOPMode, strLocalOPTimeON, strLocalOPTimeOFF, strLocalOPCount))

                    Case "ReaderEventOP"
                        ReaderEventLocalOPOutputDataSource.Add(New LocalOutputOP(strLocalOutputID, strLocalOutputName, strLocalOPMode, strLocalOPTimeON, strLocalOPTimeOFF, strLocalOPCount))

                    Case "Input4EventOP"
                        InputEventLocalOPOutputDataSource.Add(New LocalOutputOP(strLocalOutputID, strLocalOutputName, strLocalOPMode, strLocalOPTimeON, strLocalOPTimeOFF, strLocalOPCount))

                    Case "Input2EventOP"
                        InputEventLocalOPOutputDataSource.Add(New LocalOutputOP(strLocalOutputID, strLocalOutputName, strLocalOPMode, strLocalOPTimeON, strLocalOPTimeOFF, strLocalOPCount))

                    Case "Input4EventLinkOP"
                        InputEventLocalLinkOPOutputDataSource.Add(New LocalOutputOP(strLocalOutputID, strLocalOutputName, strLocalOPMode, strLocalOPTimeON, strLocalOPTimeOFF, strLocalOPCount))

                    Case "Input2EventLinkOP"
                        InputEventLocalLinkOPOutputDataSource.Add(New LocalOutputOP(strLocalOutputID, strLocalOutputName, strLocalOPMode, strLocalOPTimeON, strLocalOPTimeOFF, strLocalOPCount))
                End Select
            End While

            ' Binding happens once, after all rows have been read, so the grid receives the
            ' complete list in the order set by ORDER BY LocalOutputID.
            Select Case strGridViewType
                Case "SystemEventOP"
                    setLocalOutputGridDataSource(SystemEventLocalOPOutputDataSource, grdCoLocalOP, gvCoLocalOP)

                Case "ReaderEventOP"
                    setLocalOutputGridDataSource(ReaderEventLocalOPOutputDataSource, grdRdLocalOP, gvRdLocalOP)

                Case "Input4EventOP"
                    setLocalOutputGridDataSource(InputEventLocalOPOutputDataSource, grdInLocalOP, gvInLocalOP)

                Case "Input2EventOP"
                    setLocalOutputGridDataSource(InputEventLocalOPOutputDataSource, grdInLocalOP, gvInLocalOP)

                Case "Input4EventLinkOP"
                    setLocalOutputGridDataSource(InputEventLocalLinkOPOutputDataSource, grdInLocalLinkOP, gvInLocalLinkOP)

                Case "Input2EventLinkOP"
                    setLocalOutputGridDataSource(InputEventLocalLinkOPOutputDataSource, grdInLocalLinkOP, gvInLocalLinkOP)
            End Select

            cSEvent.Close()
        End If
    End Sub

    ''' <summary>
    ''' Binds the list even when it is empty, then captions six columns by position in the order ID,
    ''' name, mode, on time, off time, count. Every grid takes its captions from the labels on the
    ''' system-event (Co) tab.
    ''' </summary>
    Private Sub setLocalOutputGridDataSource(ByVal DataSource As ArrayList, _
                                             ByVal grdControl As DevExpress.XtraGrid.GridControl, _
                                             ByVal grdView As DevExpress.XtraGrid.Views.Grid.GridView)
        Cursor.Current = Cursors.WaitCursor
        grdControl.DataSource = DataSource

        ' Any error while setting captions or fitting widths, such as an index beyond the columns
        ' the binding produced, is ignored. The grid then stays bound with whatever captions it
        ' already had.
        Try
            grdView.Columns(0).Caption = lbCoLocalOutputID.Text
            grdView.Columns(1).Caption = lbCoLocalOutputName.Text
            grdView.Columns(2).Caption = lbCoLocalOPMode.Text
            grdView.Columns(3).Caption = lbCoLocalOPTimeON.Text
            grdView.Columns(4).Caption = lbCoLocalOPTimeOFF.Text
            grdView.Columns(5).Caption = lbCoLocalOPCount.Text
            ' The ID column is hidden from view but stays in the bound objects, so code reading a
            ' row's ID still has it.
            grdView.Columns(0).Visible = False 'lock column
            grdView.BestFitColumns()
        Catch

        End Try

        ' The wait cursor set above is turned off here only after binding and captioning have
        ' finished.
        Cursor.Current = Cursors.Default
    End Sub

#Region "Show Output Operating List"
    ''' <summary>
    ''' Works like ShowLocalOutputOperatingList, with the same six modes and the same mapping of
    ''' event type and ID. It reads the global output tables instead, and each row also carries the
    ''' global device its output belongs to, ordered by device and then by output.
    ''' </summary>
    Private Sub ShowGlobalOutputOperatingList(ByVal strGridViewType As String, _
                                              ByVal strSystemWorkID As String, _
                                              ByVal strDeviceName As String, _
                                              ByVal strEventNo As String)
        Dim cSEvent As System.Data.OleDb.OleDbDataReader
        Dim grdView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim strGlobalDeviceID As String
        Dim strGlobalOutputID As String
        Dim strGlobalOutputName As String
        Dim strGlobalOPMode As String
        Dim strGlobalOPTimeON As String
        Dim strGlobalOPTimeOFF As String
        Dim strGlobalOPCount As String
        Dim strDeviceID As String
        Dim strEventType As String
        Dim strEventID As String
        Dim strSQL As String

        Select Case strGridViewType
            Case "SystemEventOP"
                SystemEventGlobalOPOutputDataSource = New ArrayList
                grdView = gvCoGlobalOP
                strDeviceID = m_DeviceID
                strEventType = "3"
                strEventID = "1"
                OutputOperationEnableDevice(False)

            Case "ReaderEventOP"
                ReaderEventGlobalOPOutputDataSource = New ArrayList
                grdView = gvRdGlobalOP
                strDeviceID = m_DeviceID
                strEventType = "0"
                strEventID = m_ReaderID
                OutputOperationEnableReader(False)

            Case "Input4EventOP"
                InputEventGlobalOPOutputDataSource = New ArrayList
                grdView = gvInGlobalOP
                strDeviceID = m_DeviceID
                strEventType = "1"
                m_InputStautsType = "1"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case "Input2EventOP"
                InputEventGlobalOPOutputDataSource = New ArrayList
                grdView = gvInGlobalOP
                strDeviceID = m_DeviceID
                strEventType = "2"
                m_InputStautsType = "2"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case "Input4EventLinkOP"
                InputEventGlobalLinkOPOutputDataSource = New ArrayList
                grdView = gvInGlobalLinkOP
                strDeviceID = getDeviceID(strDeviceName, "Input")
                strEventType = "0"
                m_InputStautsType = "0"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case "Input2EventLinkOP"
                InputEventGlobalLinkOPOutputDataSource = New ArrayList
                grdView = gvInGlobalLinkOP
                strDeviceID = getDeviceID(strDeviceName, "Input")
                strEventType = "1"
                m_InputStautsType = "1"
                strEventID = m_InputID
                OutputOperationEnableInput(False)

            Case Else
                grdView = Nothing
                strDeviceID = ""
                strEventType = ""
                strEventID = ""
                OutputOperationEnableDevice(False)
                OutputOperationEnableReader(False)
                OutputOperationEnableInput(False)
        End Select

        ' Clearing the columns lets binding rebuild them from GlobalOutputOP, which has eight
        ' columns rather than six. setGlobalOutputGridDataSource addresses them by index.
        grdView.Columns.Clear()
        If (strGridViewType <> "Input4EventLinkOP") And (strGridViewType <> "Input2EventLinkOP") Then
            strSQL = "SELECT * FROM System_Device_Event_Global_Output_Time"
            strSQL = strSQL & " WHERE"
            strSQL = strSQL & " SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND"
            strSQL = strSQL & " DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND"
            strSQL = strSQL & " EventType = N'" & Replace(strEventType, "'", "''") & "' AND"
            strSQL = strSQL & " EventID = N'" & Replace(strEventID, "'", "''") & "' AND"
            strSQL = strSQL & " EventNo = N'" & Replace(strEventNo, "'", "''") & "'"
            strSQL = strSQL & " ORDER BY GlobalDeviceID, GlobalOutputID"
        Else
            ' Input Event link device
            strSQL = "SELECT * FROM System_Device_Event_Input_Global_Link_Output_Time"
            strSQL = strSQL & " WHERE"
            strSQL = strSQL & " SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND"
            strSQL = strSQL & " DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND"
            strSQL = strSQL & " InputStatusType = N'" & Replace(strEventType, "'", "''") & "' AND"
            strSQL = strSQL & " InputID = N'" & Replace(strEventID, "'", "''") & "'"
            strSQL = strSQL & " ORDER BY GlobalDeviceID, GlobalOutputID"
        End If
        cSEvent = cmdExcuteReader(strSQL)
        If cSEvent Is Nothing = False Then
            While cSEvent.Read
                ' The global device ID is formatted as three digits, so 7 becomes "007". CInt
                ' throws if the stored value is not numeric.
                strGlobalDeviceID = Format(CInt(cSEvent.Item("GlobalDeviceID").ToString), "000")
                strGlobalOutputID = cSEvent.Item("GlobalOutputID").ToString
                ' The output name is looked up under the row's global device, not under
                ' strDeviceID, because a global output can belong to another device.
                strGlobalOutputName = getName(strGlobalDeviceID, strGlobalOutputID, "Output")

                ' Uses the same mode mapping as the local list: codes 0 to 9 map to itm0061
                ' through itm0070, and any other code falls back to itm0064.
                Select Case cSEvent.Item("GlobalOutputMode")

                    Case 0
                        strGlobalOPMode = itm0061

                    Case 1
                        strGlobalOPMode = itm0062

                    Case 2
                        strGlobalOPMode = itm0063

                    Case 3
                        strGlobalOPMode = itm0064

                    Case 4
                        strGlobalOPMode = itm0065

                    Case 5
                        strGlobalOPMode = itm0066

                    Case 6
                        strGlobalOPMode = itm0067

                    Case 7
                        strGlobalOPMode = itm0068

                    Case 8
                        strGlobalOPMode = itm0069

                    Case 9
                        strGlobalOPMode = itm0070

                    Case Else
                        strGlobalOPMode = itm0064
                End Select

                ' Uses the same 65535 rule as the local times: that value shows itm1005, and other
                ' values get itm1002 appended.
                strGlobalOPTimeON = IIf(cSEvent.Item("GlobalOutputOnTime") = "65535", _
                                       itm1005, _
                                       cSEvent.Item("GlobalOutputOnTime") & " " & itm1002)

                strGlobalOPTimeOFF = IIf(cSEvent.Item("GlobalOutputOffTime") = "65535", _
                                        itm1005, _
                                       cSEvent.Item("GlobalOutputOffTime") & " " & itm1002)

                ' The count column appends itm1004 unless the stored value is 65535.
                strGlobalOPCount = IIf(cSEvent.Item("GlobalOutputOperationCount") = "65535", _
                                      itm1005, _
                                      cSEvent.Item("GlobalOutputOperationCount") & " " & itm1004)

                Select Case strGridViewType
                    Case "SystemEventOP"
                        ' Every global row is created with the constant "1" as its first
                        ' constructor argument, whatever the mode.
                        SystemEventGlobalOPOutputDataSource.Add(New GlobalOutputOP("1", strGlobalDeviceID, strGlobalOutputID, strGlobalOutputName, strGlobalOPMode, strGlobalOPTimeON, strGlobalOPTimeOFF, strGlobalOPCount))

                    Case "ReaderEventOP"
                        ReaderEventGlobalOPOutputDataSource.Add(New GlobalOutputOP("1", strGlobalDeviceID, strGlobalOutputID, strGlobalOutputName, strGlobalOPMode, strGlobalOPTimeON, strGlobalOPTimeOFF, strGlobalOPCount))

                    Case "Input4EventOP"
                        InputEventGlobalOPOutputDataSource.Add(New GlobalOutputOP("1", strGlobalDeviceID, strGlobalOutputID, strGlobalOutputName, strGlobalOPMode, strGlobalOPTimeON, strGlobalOPTimeOFF, strGlobalOPCount))

                    Case "Input2EventOP"
                        InputEventGlobalOPOutputDataSource.Add(New GlobalOutputOP("1", strGlobalDeviceID, strGlobalOutputID, strGlobalOutputName, strGlobalOPMode, strGlobalOPTimeON, strGlobalOPTimeOFF, strGlobalOPCount))

                    Case "Input4EventLinkOP"
                        InputEventGlobalLinkOPOutputDataSource.Add(New GlobalOutputOP("1", strGlobalDeviceID, strGlobalOutputID, strGlobalOutputName, strGlobalOPMode, strGlobalOPTimeON, strGlobalOPTimeOFF, strGlobalOPCount))

                    Case "Input2EventLinkOP"
                        InputEventGlobalLinkOPOutputDataSource.Add(New GlobalOutputOP("1", strGlobalDeviceID, strGlobalOutputID, strGlobalOutputName, strGlobalOPMode, strGlobalOPTimeON, strGlobalOPTimeOFF, strGlobalOPCount))
                End Select
            End While

            ' Binding happens once after the loop. When the query returned no rows, the list is
            ' empty and setGlobalOutputGridDataSource unbinds the grid.
            Select Case strGridViewType
                Case "SystemEventOP"
                    setGlobalOutputGridDataSource(SystemEventGlobalOPOutputDataSource, grdCoGlobalOP, gvCoGlobalOP)

                Case "ReaderEventOP"
                    setGlobalOutputGridDataSource(ReaderEventGlobalOPOutputDataSource, grdRdGlobalOP, gvRdGlobalOP)

                Case "Input4EventOP"
                    setGlobalOutputGridDataSource(InputEventGlobalOPOutputDataSource, grdInGlobalOP, gvInGlobalOP)

                Case "Input2EventOP"
                    setGlobalOutputGridDataSource(InputEventGlobalOPOutputDataSource, grdInGlobalOP, gvInGlobalOP)

                Case "Input4EventLinkOP"
                    setGlobalOutputGridDataSource(InputEventGlobalLinkOPOutputDataSource, grdInGlobalLinkOP, gvInGlobalLinkOP)

                Case "Input2EventLinkOP"
                    setGlobalOutputGridDataSource(InputEventGlobalLinkOPOutputDataSource, grdInGlobalLinkOP, gvInGlobalLinkOP)
            End Select

            cSEvent.Close()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the local version, this binds only a non-empty list; an empty list sets DataSource to
    ''' Nothing. It captions eight columns by position, gives the first three the same output-ID
    ''' label text, and hides those three.
    ''' </summary>
    Private Sub setGlobalOutputGridDataSource(ByVal DataSource As ArrayList, _
                                              ByVal grdControl As DevExpress.XtraGrid.GridControl, _
                                              ByVal grdView As DevExpress.XtraGrid.Views.Grid.GridView)
        Cursor.Current = Cursors.WaitCursor

        If DataSource.Count > 0 Then
            grdControl.DataSource = DataSource

            Try
                ' Columns 0 to 2 share one caption, but they are hidden just below, so only
                ' columns 3 to 7 show their captions.
                grdView.Columns(0).Caption = lbCoLocalOutputID.Text
                grdView.Columns(1).Caption = lbCoLocalOutputID.Text
                grdView.Columns(2).Caption = lbCoLocalOutputID.Text
                grdView.Columns(3).Caption = lbCoLocalOutputName.Text
                grdView.Columns(4).Caption = lbCoLocalOPMode.Text
                grdView.Columns(5).Caption = lbCoLocalOPTimeON.Text
                grdView.Columns(6).Caption = lbCoLocalOPTimeOFF.Text
                grdView.Columns(7).Caption = lbCoLocalOPCount.Text
                grdView.Columns(0).Visible = False 'lock column
                grdView.Columns(1).Visible = False 'lock column
                grdView.Columns(2).Visible = False 'lock column
                ' BestFitColumns runs after the hidden columns are set, so widths are fitted to
                ' the visible columns only. Any error in this block is ignored.
                grdView.BestFitColumns()
            Catch

            End Try
        Else
            grdControl.DataSource = Nothing
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' With False, this clears every local and global edit field on the system-event tab. With
    ''' True, it leaves their text as it is. The apply and remove buttons follow the flag in either
    ''' case.
    ''' </summary>
    Private Sub OutputOperationEnableDevice(ByVal blnEnable As Boolean)
        If blnEnable = False Then
            cbeCoLocalOutputID.Text = ""
            teCoLocalOutputName.Text = ""
            cbeCoLocalOPMode.Text = ""
            cbeCoLocalOPTimeON.Text = ""
            cbeCoLocalOPTimeOFF.Text = ""
            cbeCoLocalOPCount.Text = ""

            cbeCoGlobalOutput.Text = ""
            cbeCoGlobalOPMode.Text = ""
            cbeCoGlobalOPTimeON.Text = ""
            cbeCoGlobalOPTimeOFF.Text = ""
            cbeCoGlobalOPCount.Text = ""
        End If

        ' The local tab has only an apply button, while the global tab has both apply and remove.
        ' All of them are enabled or disabled together.
        btCoLocalOpApply.Enabled = blnEnable

        btCoGlobalOpApply.Enabled = blnEnable
        btCoGlobalOpRemove.Enabled = blnEnable
    End Sub
#End Region
End Class
