' Fills the report form's checked-list filters and handles its startup, shutdown, toolbar and
' filter-control events. Changes in the area/floor and company/department combos call
' DisplayReportDoorDeviceList or DisplayReportCardHolderList. Each of these picks its target list
' from a report-type string, rebuilds it from database queries with citAll at index 0, and checks
' every entry. Each list's ItemCheck handler then makes that first item switch the whole list on
' or off. Load logs in, loads language text, connects and checks permission before filling lists,
' and closing saves grid layouts, logs the logout and disconnects.
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing
Imports CyteTecon
Imports CyteTecon.Common
Imports CyteTecon.CommonFunctions
Imports CyteTecon.LogManagement
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.UserAdministrativeAuthority

Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "User-defined Functions"

    ''' <summary>
    ''' Rebuilds the door list of the Event or Accessible/Allowed report from System_Device_Door.
    ''' For the Event report it also appends input names from System_Device_Input to the same list,
    ''' after the doors. Area and floor each narrow the query only when non-empty. When the first
    ''' gUserAuthAreaList entry is not "ALL", rows are further limited to the user's authorised
    ''' area/floor pairs.
    ''' </summary>
    Private Sub DisplayReportDoorDeviceList(ByVal strAreaName As String, ByVal strFloorName As String, ByVal strReportType As String)

        Dim objCheckedListbox As CheckedListBoxControl

        ' The case strings must match the callers' literals exactly; any other value, including
        ' "Card Holder Report", returns without touching a control.
        Select Case strReportType
            Case "Event Report"
                objCheckedListbox = clbEvtReportDoorDeviceList
            Case "Accessible/Allowed Report"
                objCheckedListbox = clbAAReportDoorList
            Case Else
                Exit Sub
        End Select

        ' With both filters empty the list is cleared and left with no items at all, not even
        ' citAll.
        If strAreaName = "" And strFloorName = "" Then
            objCheckedListbox.Items.Clear()
            Exit Sub
        End If

        Dim strQuery As String
        Dim adpDoorDevice As OleDbDataReader
        Dim adpDeviceInput As OleDbDataReader

        ' BeginUpdate holds repainting while items are added one by one; EndUpdate at the end
        ' releases it.
        Cursor.Current = Cursors.WaitCursor
        objCheckedListbox.BeginUpdate()
        objCheckedListbox.Items.Clear()

        ' citAll goes in before any rows because every ItemCheck handler treats index 0 as the
        ' select-all item.
        objCheckedListbox.Items.Add(citAll)

        strQuery = "SELECT DoorName FROM System_Device_Door"
        ' " WHERE 1=1" lets each optional condition begin with " AND " whichever filters are
        ' present; area "North" alone gives "... WHERE 1=1 AND DoorLocationArea = N'North' ORDER
        ' BY DoorName".
        strQuery = strQuery & " WHERE 1=1"
        If strAreaName <> "" Then
            ' Quotes are doubled so a name such as O'Hara becomes N'O''Hara' and the literal stays
            ' closed; the N prefix makes it a Unicode literal.
            strQuery = strQuery & " AND DoorLocationArea = N'" & Replace(strAreaName, "'", "''") & "'"
        End If
        If strFloorName <> "" Then
            strQuery = strQuery & " AND DoorLocationFloor = N'" & Replace(strFloorName, "'", "''") & "'"
        End If

        Dim strWhereFilter As String
        Dim index As Integer

        ' Only entry 0 is tested for "ALL". Otherwise every entry becomes one OR'ed term inside a
        ' single parenthesised AND group, so a door must match the combo filters and at least one
        ' authorised pair.
        If Not gUserAuthAreaList(0) = "ALL" Then
            strWhereFilter = ""
            Dim strArray() As String
            Dim delimStr As String = " || "
            strWhereFilter = strWhereFilter & " AND ("

            For index = 0 To gUserAuthAreaList.Count - 1
                ' Each entry is split on " || ", as the management tools store it. Token 0 is used as
                ' the area and the rest as the floor. For example, "North Wing || 3F" gives area
                ' North Wing and floor 3F. An entry without the separator matches no door.
                strArray = gUserAuthAreaList(index).Split(New String() {delimStr}, StringSplitOptions.None)
                ' " OR " goes before every term but the first; entries "A || 1" and "B || 2" give
                ' " AND ( (DoorLocationArea = N'A' AND DoorLocationfloor = N'1') OR
                ' (DoorLocationArea = N'B' AND DoorLocationfloor = N'2'))".
                If index > 0 Then strWhereFilter = strWhereFilter & " OR "
                If strArray.Length < 2 Then
                    ' A false term is written instead of skipping the entry, so the OR chain stays
                    ' well formed even when this is the first or only entry.
                    strWhereFilter = strWhereFilter & " (1=0)"
                Else
                    ' String.Join rejoins tokens 1 to the end with the separator, so a floor
                    ' holding the separator survives: "A || B || C" gives area A and floor "B ||
                    ' C".
                    strWhereFilter = strWhereFilter & " (DoorLocationArea = N'" & Replace(strArray(0), "'", "''") & "' AND DoorLocationfloor = N'" & Replace(String.Join(delimStr, strArray, 1, strArray.Length - 1), "'", "''") & "')"
                End If
            Next
            strWhereFilter = strWhereFilter & ")"

            strQuery = strQuery & strWhereFilter
        End If

        strQuery = strQuery & " ORDER BY DoorName"
        ' When cmdExcuteReader gives Nothing, no door names are added and the method goes on to
        ' the inputs and CheckAll.
        adpDoorDevice = cmdExcuteReader(strQuery)
        If Not adpDoorDevice Is Nothing Then
            Do While adpDoorDevice.Read
                objCheckedListbox.Items.Add(adpDoorDevice("DoorName").ToString())
            Loop

            ' Closed here so this reader is not still open when the input query runs.
            adpDoorDevice.Close()
        End If

        'DeviceInput
        If strReportType = "Event Report" Then
            strQuery = "SELECT InputName FROM System_Device_Input"
            strQuery = strQuery & " WHERE 1=1"
            If strAreaName <> "" Then
                strQuery = strQuery & " AND InputLocationArea = N'" & Replace(strAreaName, "'", "''") & "'"
            End If
            If strFloorName <> "" Then
                strQuery = strQuery & " AND InputLocationFloor = N'" & Replace(strFloorName, "'", "''") & "'"
            End If

            If Not gUserAuthAreaList(0) = "ALL" Then
                strWhereFilter = ""
                Dim strArray() As String
                Dim delimStr As String = " || "
                strWhereFilter = strWhereFilter & " AND ("

                For index = 0 To gUserAuthAreaList.Count - 1
                    ' This uses the same entry layout as the door filter: token 0 is the area and
                    ' the rest is the floor.
                    strArray = gUserAuthAreaList(index).Split(New String() {delimStr}, StringSplitOptions.None)
                    If index > 0 Then strWhereFilter = strWhereFilter & " OR "
                    If strArray.Length < 2 Then
                        strWhereFilter = strWhereFilter & " (1=0)"
                    Else
                        strWhereFilter = strWhereFilter & " (InputLocationArea = N'" & Replace(strArray(0), "'", "''") & "' AND InputLocationFloor = N'" & Replace(String.Join(delimStr, strArray, 1, strArray.Length - 1), "'", "''") & "')"
                    End If
                Next
                strWhereFilter = strWhereFilter & ")"

                strQuery = strQuery & strWhereFilter
            End If

            strQuery = strQuery & " ORDER BY InputName"
            adpDeviceInput = cmdExcuteReader(strQuery)

            If Not adpDeviceInput Is Nothing Then
                Do While adpDeviceInput.Read
                    objCheckedListbox.Items.Add(adpDeviceInput("InputName").ToString())
                Loop

                adpDeviceInput.Close()
            End If
        End If

        ' Every item, citAll included, is ticked, so a freshly filtered list starts fully
        ' selected.
        objCheckedListbox.CheckAll()
        objCheckedListbox.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the card holder list of the Event, Card Holder or Accessible/Allowed report from
    ''' Data_Person, filtered by company and/or department. Unlike the door list, no authorised-area
    ''' restriction is applied. Any other report type returns at once. Both filters empty clears the
    ''' list with no citAll item.
    ''' </summary>
    Private Sub DisplayReportCardHolderList(ByVal strCompanyName As String, ByVal strDepartmentName As String, ByVal strReportType As String)

        Dim objCheckedListbox As CheckedListBoxControl

        Select Case strReportType
            Case "Event Report"
                objCheckedListbox = clbEvtReportCardholderList
            Case "Card Holder Report"
                objCheckedListbox = clbCHReportCardHolderList
            Case "Accessible/Allowed Report"
                objCheckedListbox = clbAAReportCardHolderList
            Case Else
                Exit Sub
        End Select

        If strCompanyName = "" And strDepartmentName = "" Then
            objCheckedListbox.Items.Clear()
            Exit Sub
        End If

        Dim strQuery As String
        Dim adpCardHolder As OleDbDataReader

        Cursor.Current = Cursors.WaitCursor
        objCheckedListbox.BeginUpdate()
        objCheckedListbox.Items.Clear()

        objCheckedListbox.Items.Add(citAll)

        strQuery = "SELECT PersonLastName FROM Data_Person"
        strQuery = strQuery & " WHERE 1=1"
        ' Company "Alpha" with no department gives "SELECT PersonLastName FROM Data_Person WHERE
        ' 1=1 AND CompanyName = N'Alpha' ORDER BY PersonLastName".
        If strCompanyName <> "" Then strQuery = strQuery & " AND CompanyName = N'" & Replace(strCompanyName, "'", "''") & "'"
        If strDepartmentName <> "" Then strQuery = strQuery & " AND DepartmentName = N'" & Replace(strDepartmentName, "'", "''") & "'"
        strQuery = strQuery & " ORDER BY PersonLastName"

        adpCardHolder = cmdExcuteReader(strQuery)
        If Not adpCardHolder Is Nothing Then
            Do While adpCardHolder.Read
                objCheckedListbox.Items.Add(adpCardHolder("PersonLastName").ToString())
            Loop

            adpCardHolder.Close()
        End If

        objCheckedListbox.CheckAll()
        objCheckedListbox.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

#End Region

    ''' <summary>
    ''' Runs the startup sequence in a fixed order: log in, load language text, connect, check
    ''' permission, fill lists, then set layout, connection log and dates. A failed auto-login or a
    ''' denied permission ends the process before the lists are filled.
    ''' </summary>
    Private Sub RenviTo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Registers the DevExpress bonus skin set so its skins can be applied to this form.
        DevExpress.UserSkins.BonusSkins.Register()

        Me.Text = "Report :: VantagePoint"

        ' this code will be executed if call from Vantage
        Try
            ' Indexing throws when fewer than two arguments are given, which sends control to the
            ' Catch and the interactive login.
            Dim strLoginName As String = My.Application.CommandLineArgs(0)
            Dim strLoginPassword As String = My.Application.CommandLineArgs(1)
            Dim bAutoLogin As Boolean

            Dim objfrmLogin As New Login
            ' The login form is shown and then hidden at once, so AutoLogin runs on a live form
            ' the user never sees.
            objfrmLogin.Show()
            objfrmLogin.Visible = False

            'login automatically by using login name and login password given by vantagepoint
            bAutoLogin = objfrmLogin.AutoLogin(strLoginName, strLoginPassword)

            If bAutoLogin = False Then
                ' Loaded here because the language call further down is never reached on this path
                ' before End.
                LoadLanguageXml(gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If

        Catch ex As Exception
            Dim objfrmLogin As New Login
            objfrmLogin.ShowDialog(Me)
        End Try


        ' Runs after either login path, so both share one language load.
        LoadLanguageXml(gLanguage)

        ConnectDatabase()


        ' ConnectDatabase must come before this check and before LoadAllItemList; on denial the
        ' connection is closed before the process ends.
        If CheckUserAccountPermissioin(gLoginID, CStr(5)) = False Then

            DisconnectDatabase()

            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        LoadAllItemList()

        ' The card holder summary grid and accessible-doors grid start visible and their
        ' alternatives hidden. Begin/EndUpdate makes the layout apply these changes in one pass.
        LayoutControlReport.BeginUpdate()

        lcCardHolderGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        lcCardHolderDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lcCardGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lcCardDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        lcAccessibleDoorsGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        lcAllowedCardHoldersGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        LayoutControlReport.EndUpdate()

        ' Writes the login entry under the report title text; FormClosing writes the matching
        ' logout entry.
        SaveConnectionLog(gLoginID, lbReportTitle.Text, "Login", "")

        lcUserMngtLogReport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' Both user-log date pickers start on today's date with no time part.
        dtAppUserLogStart.DateTime = Now.Date
        dtAppUserLogEnd.DateTime = Now.Date
    End Sub

    ''' <summary>
    ''' Saves layouts, then logs the logout while still connected, and disconnects last; the logout
    ''' entry is written before the connection is closed.
    ''' </summary>
    Private Sub RenviTo_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' used to save current Grid Layout when exit program
        SaveGridLayout()

        SaveConnectionLog(gLoginID, lbReportTitle.Text, "Logout", "")

        DisconnectDatabase()
    End Sub

    Private Sub RenviTo_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)

    End Sub

    ''' <summary>
    ''' Saves each report grid's layout as XML in a GridLayout folder beside the executable. A grid
    ''' is saved only while it has data rows, so a grid never filled this session leaves any earlier
    ''' file as it was. StoreAllOptions makes each file hold every option setting, not just columns.
    ''' Each block has its own empty Catch, so one failed write does not stop the rest.
    ''' </summary>
    Private Sub SaveGridLayout()

        Try
            'create grid layout folder
            MkDir(Application.StartupPath & "\" & "GridLayout")
        Catch
        End Try

        If gvEventReport.DataRowCount > 0 Then
            Try
                'save event report grid layout
                gvEventReport.OptionsLayout.StoreAllOptions = True

                gvEventReport.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdEventReport.xml")
            Catch
                'do nothing
            End Try
        End If

        If gvCardHolderReport.DataRowCount > 0 Then
            Try
                'save card holder report grid layout
                gvCardHolderReport.OptionsLayout.StoreAllOptions = True

                gvCardHolderReport.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdCardHolderReport.xml")
            Catch
                'do nothing
            End Try
        End If

        If gvCardHolderDeatilReport.DataRowCount > 0 Then
            Try
                'save card holder detail report grid layout
                gvCardHolderDeatilReport.OptionsLayout.StoreAllOptions = True

                gvCardHolderDeatilReport.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdCardHolderDeatilReport.xml")
            Catch
                'do nothing
            End Try
        End If

        ' The card holder card list grid is saved only when the card card-holder list has rows.
        ' Both writes share one Try, so a failure on the first skips the second.
        If gvCardCardHolderList.DataRowCount > 0 Then
            Try
                'save card card holder list grid layout
                gvCardCardHolderList.OptionsLayout.StoreAllOptions = True

                gvCardCardHolderList.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdCardCardHolderList.xml")

                'save card holder card list grid layout
                gvCardHolderCardList.OptionsLayout.StoreAllOptions = True

                gvCardHolderCardList.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdCardHolderCardList.xml")
            Catch
                'do nothing
            End Try
        End If

        If gvCardDetailReport.DataRowCount > 0 Then
            Try
                gvCardDetailReport.OptionsLayout.StoreAllOptions = True

                gvCardDetailReport.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdCardDetailReport.xml")
            Catch
                'do nothing
            End Try
        End If

        ' The three accessible-report grids are gated on the card holder list alone and share one
        ' Try, so an earlier failure skips the later writes.
        If gvAccessibleCardHolderList.DataRowCount > 0 Then
            Try
                gvAccessibleCardHolderList.OptionsLayout.StoreAllOptions = True

                gvAccessibleCardHolderList.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdAccessibleCardHolderList.xml")

                gvAccessibleCardList.OptionsLayout.StoreAllOptions = True

                gvAccessibleCardList.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdAccessibleCardList.xml")

                gvAccessibleDoorList.OptionsLayout.StoreAllOptions = True

                gvAccessibleDoorList.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdAccessibleDoorList.xml")

            Catch
                'do nothing
            End Try
        End If

        ' The allowed card holder grid is gated on the allowed door grid's row count and shares
        ' its Try.
        If gvAllowedDoorList.DataRowCount > 0 Then
            Try
                gvAllowedDoorList.OptionsLayout.StoreAllOptions = True

                gvAllowedDoorList.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdAllowedDoorList.xml")

                gvAllowedCardHolderList.OptionsLayout.StoreAllOptions = True

                gvAllowedCardHolderList.SaveLayoutToXml(Application.StartupPath & "\" & "GridLayout\RenviTo_grdAllowedCardHolderList.xml")

            Catch
                'do nothing
            End Try
        End If
    End Sub

#Region "User Defined Tool Bar Events"

    ''' <summary>
    ''' On Yes the login dialog opens modally over this form, which stays open; no logout entry is
    ''' written here.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lkLogout.Click

        Dim iResult As MsgBoxResult

        iResult = MsgBox(msg0002, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint")

        If iResult = vbYes Then
            Dim objfrmLogin As New Login
            objfrmLogin.ShowDialog(Me)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' On Yes, Close raises FormClosing, which saves layouts again, logs the logout and
    ''' disconnects.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lkExit.Click

        Dim iResult As MsgBoxResult

        iResult = MsgBox(msg0001, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint")

        If iResult = vbYes Then
            ' used to save current Grid Layout when exit program
            SaveGridLayout()

            Me.Close()
        Else
            Exit Sub
        End If

    End Sub

#End Region

#Region "User Defined Controls' Events"

    ''' <summary>
    ''' The registration date editors are enabled only while this checkbox is ticked.
    ''' </summary>
    Private Sub ceCHReportRegistration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceCHReportRegistration.CheckedChanged

        If ceCHReportRegistration.Checked = True Then
            deCHReportRegStart.Enabled = True
            deCHReportRegEnd.Enabled = True
        Else
            deCHReportRegStart.Enabled = False
            deCHReportRegEnd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The expiration date editors follow this checkbox in the same way.
    ''' </summary>
    Private Sub ceCHReportExpiration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceCHReportExpiration.CheckedChanged

        If ceCHReportExpiration.Checked = True Then
            deCHReportExpStart.Enabled = True
            deCHReportExpEnd.Enabled = True
        Else
            deCHReportExpStart.Enabled = False
            deCHReportExpEnd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both combos are read on each change, so changing either one reapplies the combined area and
    ''' floor filter.
    ''' </summary>
    Private Sub cbeEvtReportArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeEvtReportArea.SelectedIndexChanged

        Dim strAreaName As String = cbeEvtReportArea.Text.Trim()
        Dim strFloorName As String = cbeEvtReportFloor.Text.Trim()

        DisplayReportDoorDeviceList(strAreaName, strFloorName, "Event Report")
    End Sub

    Private Sub cbeEvtReportFloor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeEvtReportFloor.SelectedIndexChanged

        Dim strAreaName As String = cbeEvtReportArea.Text.Trim()
        Dim strFloorName As String = cbeEvtReportFloor.Text.Trim()

        DisplayReportDoorDeviceList(strAreaName, strFloorName, "Event Report")
    End Sub

    ''' <summary>
    ''' Company and department are both read, so either change rebuilds the event card holder list
    ''' from the pair.
    ''' </summary>
    Private Sub cbeEvtReportCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeEvtReportCompany.SelectedIndexChanged

        Dim strCompanyName As String = cbeEvtReportCompany.Text.Trim()
        Dim strDepartmentName As String = cbeEvtReportDepartment.Text.Trim()

        DisplayReportCardHolderList(strCompanyName, strDepartmentName, "Event Report")
    End Sub

    Private Sub cbeEvtReportDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeEvtReportDepartment.SelectedIndexChanged

        Dim strCompanyName As String = cbeEvtReportCompany.Text.Trim()
        Dim strDepartmentName As String = cbeEvtReportDepartment.Text.Trim()

        DisplayReportCardHolderList(strCompanyName, strDepartmentName, "Event Report")
    End Sub

    ''' <summary>
    ''' The card holder report list is rebuilt from the pair in the same way.
    ''' </summary>
    Private Sub cbeCHReportCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeCHReportCompany.SelectedIndexChanged

        Dim strCompanyName As String = cbeCHReportCompany.Text.Trim()
        Dim strDepartmentName As String = cbeCHReportDepartment.Text.Trim()

        DisplayReportCardHolderList(strCompanyName, strDepartmentName, "Card Holder Report")
    End Sub

    Private Sub cbeCHReportDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeCHReportDepartment.SelectedIndexChanged

        Dim strCompanyName As String = cbeCHReportCompany.Text.Trim()
        Dim strDepartmentName As String = cbeCHReportDepartment.Text.Trim()

        DisplayReportCardHolderList(strCompanyName, strDepartmentName, "Card Holder Report")
    End Sub

    ''' <summary>
    ''' The accessible/allowed card holder list is rebuilt from the pair in the same way.
    ''' </summary>
    Private Sub cbeAAReportCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeAAReportCompany.SelectedIndexChanged

        Dim strCompanyName As String = cbeAAReportCompany.Text.Trim()
        Dim strDepartmentName As String = cbeAAReportDepartment.Text.Trim()

        DisplayReportCardHolderList(strCompanyName, strDepartmentName, "Accessible/Allowed Report")
    End Sub

    Private Sub cbeAAReportDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeAAReportDepartment.SelectedIndexChanged

        Dim strCompanyName As String = cbeAAReportCompany.Text.Trim()
        Dim strDepartmentName As String = cbeAAReportDepartment.Text.Trim()

        DisplayReportCardHolderList(strCompanyName, strDepartmentName, "Accessible/Allowed Report")
    End Sub

    ''' <summary>
    ''' The accessible/allowed door list is rebuilt from both combos, with the authorised-area limit
    ''' still applied.
    ''' </summary>
    Private Sub cbeAAReportArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeAAReportArea.SelectedIndexChanged

        Dim strAreaName As String = cbeAAReportArea.Text.Trim()
        Dim strFloorName As String = cbeAAReportFloor.Text.Trim()

        DisplayReportDoorDeviceList(strAreaName, strFloorName, "Accessible/Allowed Report")
    End Sub

    Private Sub cbeAAReportFloor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeAAReportFloor.SelectedIndexChanged

        Dim strAreaName As String = cbeAAReportArea.Text.Trim()
        Dim strFloorName As String = cbeAAReportFloor.Text.Trim()

        DisplayReportDoorDeviceList(strAreaName, strFloorName, "Accessible/Allowed Report")
    End Sub

    ''' <summary>
    ''' Index 0 is citAll: ticking it checks every item and unticking it clears every item. Toggling
    ''' any other item leaves item 0 as it is.
    ''' </summary>
    Private Sub clbEvtReportDoorDeviceList_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbEvtReportDoorDeviceList.ItemCheck

        If e.Index = 0 Then
            If clbEvtReportDoorDeviceList.Items(0).CheckState = CheckState.Checked Then
                clbEvtReportDoorDeviceList.CheckAll()
            Else
                clbEvtReportDoorDeviceList.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 0 switches the whole event card holder list in the same way.
    ''' </summary>
    Private Sub clbEvtReportCardholderList_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbEvtReportCardholderList.ItemCheck

        If e.Index = 0 Then
            If clbEvtReportCardholderList.Items(0).CheckState = CheckState.Checked Then
                clbEvtReportCardholderList.CheckAll()
            Else
                clbEvtReportCardholderList.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 0 switches the whole event list in the same way.
    ''' </summary>
    Private Sub clbEvtReportEventList_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbEvtReportEventList.ItemCheck

        If e.Index = 0 Then
            If clbEvtReportEventList.Items(0).CheckState = CheckState.Checked Then
                clbEvtReportEventList.CheckAll()
            Else
                clbEvtReportEventList.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 0 switches the whole card holder report list.
    ''' </summary>
    Private Sub clbCHReportCardHolderList_ItemCheck(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbCHReportCardHolderList.ItemCheck

        If e.Index = 0 Then
            If clbCHReportCardHolderList.Items(0).CheckState = CheckState.Checked Then
                clbCHReportCardHolderList.CheckAll()
            Else
                clbCHReportCardHolderList.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 0 switches the whole access right list.
    ''' </summary>
    Private Sub clbCHReportAccessRight_ItemCheck(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbCHReportAccessRight.ItemCheck

        If e.Index = 0 Then
            If clbCHReportAccessRight.Items(0).CheckState = CheckState.Checked Then
                clbCHReportAccessRight.CheckAll()
            Else
                clbCHReportAccessRight.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 0 switches the whole accessible/allowed door list.
    ''' </summary>
    Private Sub clbAAReportDoorList_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbAAReportDoorList.ItemCheck

        If e.Index = 0 Then
            If clbAAReportDoorList.Items(0).CheckState = CheckState.Checked Then
                clbAAReportDoorList.CheckAll()
            Else
                clbAAReportDoorList.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 0 switches the whole accessible/allowed card holder list.
    ''' </summary>
    Private Sub clbAAReportCardHolderList_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbAAReportCardHolderList.ItemCheck

        If e.Index = 0 Then
            If clbAAReportCardHolderList.Items(0).CheckState = CheckState.Checked Then
                clbAAReportCardHolderList.CheckAll()
            Else
                clbAAReportCardHolderList.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any non-blank name clears the company and department text and unchecks every card holder;
    ''' blanking the box again does not restore them.
    ''' </summary>
    Private Sub teEvtReportCardHolderName_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teEvtReportCardHolderName.EditValueChanged

        If teEvtReportCardHolderName.Text.Trim <> "" Then
            cbeEvtReportCompany.Text = ""
            cbeEvtReportDepartment.Text = ""
            clbEvtReportCardholderList.UnCheckAll()
        End If
    End Sub

    ''' <summary>
    ''' A non-blank card number clears the same filters the name box does; blanking it again
    ''' restores nothing.
    ''' </summary>
    Private Sub teEvtReportCardNo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teEvtReportCardNo.EditValueChanged

        If teEvtReportCardNo.Text.Trim <> "" Then
            cbeEvtReportCompany.Text = ""
            cbeEvtReportDepartment.Text = ""
            clbEvtReportCardholderList.UnCheckAll()
        End If
    End Sub

#End Region

End Class
