Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports CyteTecon

Partial Public Class SyriTec
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The itm0101 to itm0111 strings are the display texts that ShowUserAccountList puts in place
    ''' of application codes "0" to "10". Nothing in this file assigns them, so they must be filled
    ''' before the user list is shown.
    ''' </summary>
    Private itm0101 As String
    Private itm0102 As String
    Private itm0103 As String
    Private itm0104 As String
    Private itm0105 As String
    Private itm0106 As String
    Private itm0107 As String
    Private itm0108 As String
    Private itm0109 As String
    Private itm0110 As String
    Private itm0111 As String
    ''' <summary>
    ''' Display text for sound type code "A" in the event option grid.
    ''' </summary>
    Private itm1002 As String
    Private itm0201 As String
    Private itm0202 As String
    Private itmAll As String
    Private cit0013 As String
    Private cit0014 As String

    ''' <summary>
    ''' Display texts for SE events (EventType 3), one for each of the statuses 0, 1, 2 and 70.
    ''' </summary>
    Private itmse00 As String
    Private itmse01 As String
    Private itmse02 As String
    Private itmse70 As String
    Private itmse50, itmse51, itmse52, itmse53, itmse54, itmse55, itmse56 As String

    ''' <summary>
    ''' itmre holds 50 names, indexed 0 to 49. It gives the event name for EventType 0, with
    ''' EventStatus as the index.
    ''' </summary>
    Private itmre(49) As String
    ''' <summary>
    ''' itmie4 holds 8 names, indexed 0 to 7. It gives the event name for EventType 1, with
    ''' EventStatus as the index.
    ''' </summary>
    Private itmie4(7) As String
    Private itmie2(1) As String
    ''' <summary>
    ''' Captions for the user grids. Only indices 1 to 5 are read in this file.
    ''' </summary>
    Private grdUserCol(5) As String

#Region " -- User Account "

    ''' <summary>
    ''' Loads all users and their assigned applications into a two-table DataSet related by UserID,
    ''' then binds the users to the master grid. Each user's application rows appear as a detail
    ''' level. After binding, every master row is expanded so its numeric application codes can be
    ''' swapped for readable names, and all rows are then collapsed again.
    ''' </summary>
    Private Sub ShowUserAccountList()
        Dim strSQL As String = ""
        Dim dsUserAccount As New DataSet
        Dim dtUserMaster As New DataTable
        Dim dtUserDetail As New DataTable

        Cursor.Current = Cursors.WaitCursor
        '지정 사용자 정보.
        strSQL = "                  SELECT"
        strSQL &= "     Security_User_Master.UserName, Security_User_Master.UserID, Security_User_Master.UserPassword, Security_User_Master.UserAdmin, Security_User_Master.UserMemo"
        strSQL &= " FROM"
        strSQL &= "     Security_User_Master"
        strSQL &= " ORDER BY Security_User_Master.UserID"
        ' Master rows come back sorted by UserID. The detail view reads its rows for each user
        ' through the relation added below.
        dtUserMaster = DatabaseHelper.cmdGetDataTable(strSQL)

        '지정 사용자 별 할당된 Application List
        strSQL = "                  SELECT"
        strSQL &= "     Security_User_Detail.UserID, Security_User_Detail.UserApplication, Security_User_Detail.UserApplicationName"
        strSQL &= " FROM"
        strSQL &= "     Security_User_Detail"
        strSQL &= " ORDER BY Security_User_Detail.UserID, Security_User_Detail.UserApplication"
        dtUserDetail = DatabaseHelper.cmdGetDataTable(strSQL)

        dsUserAccount.Tables.Add(dtUserMaster)
        dsUserAccount.Tables.Add(dtUserDetail)
        ' The relation is created with constraints by default. Adding it therefore fails if UserID
        ' repeats in the master table or if a detail UserID has no master row. The grid exposes
        ' this relation as detail level 0, which is the level the loop below expands.
        dsUserAccount.Relations.Add("ApplicationList", dtUserMaster.Columns("UserID"), dtUserDetail.Columns("UserID"))

        Dim userRow As Integer
        Dim applicationView As GridView
        Dim applicationRow As Integer
        Dim app As Object
        Dim strApp As String

        ' BeginUpdate/EndUpdate pairs hold off repainting while the bindings and layout change.
        gvUserList.BeginUpdate()
        ' The master view shows only table 0. The detail rows come from the relation, not from a
        ' second binding.
        grdUserList.DataSource = dsUserAccount.Tables(0).DefaultView
        With gvUserList
            .OptionsBehavior.Editable = False

            ' Columns are bound by position, so the view must already define at least five
            ' columns. Column 1 must hold UserID, because ShowUserAccount reads the ID from that
            ' index.
            .Columns(0).FieldName = "UserName"
            .Columns(1).FieldName = "UserID"
            .Columns(2).FieldName = "UserPassword"
            .Columns(3).FieldName = "UserAdmin"
            .Columns(4).FieldName = "UserMemo"

            ' The caption indices are not in column order: the admin flag takes grdUserCol(4) and
            ' the memo takes grdUserCol(3).
            .Columns(0).Caption = grdUserCol(1)   '사용자 이름
            .Columns(1).Caption = grdUserCol(2)   '사용자 ID
            .Columns(2).Caption = ""              '사용자 암호
            .Columns(3).Caption = grdUserCol(4)   '관리자 여부
            .Columns(4).Caption = grdUserCol(3)   '사용자 Remark

            .Columns(0).Visible = True
            .Columns(1).Visible = True
            .Columns(2).Visible = False
            .Columns(3).Visible = True
            .Columns(4).Visible = True

            .BestFitColumns()
        End With
        gvUserList.EndUpdate()

        ' gvApplicationList sets the layout for the detail level. UserID and the application code
        ' are hidden, so only the application name column is visible.
        gvApplicationList.BeginUpdate()
        With gvApplicationList
            .OptionsBehavior.Editable = False
            .Columns(0).FieldName = "UserID"
            .Columns(1).FieldName = "UserApplication"
            .Columns(2).FieldName = "UserApplicationName"

            .Columns(0).Caption = grdUserCol(2)    '사용자 ID
            .Columns(1).Caption = grdUserCol(5)    '할당 Application ID
            .Columns(2).Caption = grdUserCol(5)    '할당 Application Name

            .Columns(0).Visible = False
            .Columns(1).Visible = False

            .BestFitColumns()
        End With
        gvApplicationList.EndUpdate()

        '사용자 별 할당 Application List 표시...
        gvUserList.BeginUpdate()
        ' A detail view exists only once its master row is expanded. That is why each row is
        ' expanded before GetDetailView is called.
        For userRow = 0 To gvUserList.RowCount - 1
            gvUserList.ExpandMasterRow(userRow, 0)
            applicationView = DirectCast(gvUserList.GetDetailView(userRow, 0), DevExpress.XtraGrid.Views.Grid.GridView)

            ' Any exception while translating one user's rows is discarded. That user's remaining
            ' rows keep their raw codes, and the loop moves on to the next user.
            Try
                For applicationRow = 0 To applicationView.RowCount - 1
                    applicationView.ExpandMasterRow(applicationRow, 0)

                    app = applicationView.GetRowCellValue(applicationRow, "UserApplicationName")
                    ' The cell value is an Object compared against strings. For example, "7"
                    ' becomes itm0108. Any value outside "0" to "10" shows itm0101, the same text
                    ' as code "0".
                    Select Case app
                        Case "0" : strApp = itm0101                                        'EP
                        Case "1" : strApp = itm0102                                        'ME
                        Case "2" : strApp = itm0103                                        'AM
                        Case "3" : strApp = itm0104                                        'EM
                        Case "4" : strApp = itm0105                                        'EEC
                        Case "5" : strApp = itm0106                                        'EB_DR
                        Case "6" : strApp = itm0107                                        'EB_SS
                        Case "7" : strApp = itm0108                                        'SLUDGE
                        Case "8" : strApp = itm0109                                        'PLC Client
                        Case "9" : strApp = itm0110                                        'EAM
                        Case "10" : strApp = itm0111                                       'OWIN
                        Case Else : strApp = itm0101                                       '기타 Application...
                    End Select

                    ' The translated text is written into the bound detail DataRow of this local
                    ' DataSet. From then on the cell holds the name instead of the code.
                    applicationView.SetRowCellValue(applicationRow, "UserApplicationName", strApp)                   'Grid에 표시할 Application 설명...
                Next
            Catch ex As Exception

            End Try
        Next
        ' The details are collapsed after translation. The translated text remains because the
        ' underlying rows were changed.
        gvUserList.CollapseAllDetails()
        gvUserList.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads one user's master fields into the edit controls and checks that user's assigned
    ''' applications in clbUserApplication. The user ID is embedded as an N'...' Unicode literal,
    ''' with any single quotes doubled.
    ''' </summary>
    Private Sub ShowUserAccountApplicationList(ByVal strUserID As String)
        Dim strSQL As String
        Dim oReader As OleDb.OleDbDataReader

        Cursor.Current = Cursors.WaitCursor

        strSQL = "                  SELECT"
        strSQL &= "     UserName, UserID, UserPassword, UserAdmin, UserMemo, UserType"
        strSQL &= " FROM"
        strSQL &= "     Security_User_Master"
        strSQL &= " WHERE"
        strSQL &= "     UserID = N'" & Replace(strUserID, "'", "''") & "'"
        strSQL &= " ORDER BY UserID"

        oReader = DatabaseHelper.cmdExcuteReader(strSQL)

        While oReader.Read()
            ' An empty UserType selects index 1. Otherwise the stored number is used directly as
            ' the index, so "0" selects the first entry. A non-numeric value raises an
            ' InvalidCastException.
            If oReader("UserType").ToString() = "" Then
                cbeUserType.SelectedIndex = 1
            Else
                cbeUserType.SelectedIndex = CInt(oReader("UserType").ToString())
            End If
            ' If no row matches, the editors keep whatever they showed before. If several rows
            ' match, the last one wins.
            teUserName.Text = oReader("UserName").ToString()                    '성명
            teUserID.Text = oReader("UserID").ToString()                        'ID
            teUserPassword.Text = oReader("UserPassword").ToString()            '비밀번호
            ' The confirm box gets the same stored password, so the two boxes start out identical.
            teUserPasswordConfirm.Text = oReader("UserPassword").ToString()     '비밀번호 확인
            teUserRemark.Text = oReader("UserMemo").ToString()                  'Remark
        End While
        oReader.Close()

        strSQL = "                  SELECT"
        strSQL &= "     UserID, UserApplication"
        strSQL &= " FROM"
        strSQL &= "     Security_User_Detail"
        strSQL &= " WHERE"
        strSQL &= "     UserID = N'" & Replace(strUserID, "'", "''") & "'"
        strSQL &= " ORDER BY UserID, UserApplication"

        oReader = DatabaseHelper.cmdExcuteReader(strSQL)
        ' All items are cleared first, so checks left from the previously shown user do not carry
        ' over.
        clbUserApplication.UnCheckAll()

        While oReader.Read
            ' The stored UserApplication is used as an item index. For example, "3" checks the
            ' fourth item. A value outside the list's range throws.
            clbUserApplication.Items(CInt(oReader("UserApplication").ToString)).CheckState = CheckState.Checked
        End While
        oReader.Close()

        ' ShowUserAccountAuthList sets these same two fields to the same values, so calling the
        ' two loaders in either order gives the same state.
        m_UserID = strUserID
        m_bUserAccountNew = False

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills three checked lists: area/floor, company and access right. All three follow the same
    ''' rule. Each stored value checks every item whose text equals it, and values that match no
    ''' item are ignored. A stored "ALL" clears the list, checks only item 0 and stops reading. When
    ''' the user has no rows at all, item 0 is checked, the same as "ALL".
    ''' </summary>
    Private Sub ShowUserAccountAuthList(ByVal strUserID As String)
        Dim strSQL As String
        Dim oReader As OleDb.OleDbDataReader
        Dim ll As Integer

        Dim strArea As String = ""
        Dim strCompany As String = ""
        Dim strAccessRight As String = ""

        Cursor.Current = Cursors.WaitCursor

        strSQL = "SELECT UserID, Auth_AreaFloor  FROM Security_User_Auth_AreaFloor"
        strSQL &= " WHERE UserID = N'" & Replace(strUserID, "'", "''") & "'"
        strSQL &= " ORDER BY Auth_AreaFloor"
        oReader = DatabaseHelper.cmdExcuteReader(strSQL)
        clbUserArea.UnCheckAll()
        If oReader.HasRows Then
            While oReader.Read()
                strArea = oReader("Auth_AreaFloor").ToString()
                ' The rows are sorted, so "ALL" can arrive after other values. With rows "1F" then
                ' "ALL", item "1F" is checked first, then cleared, leaving only item 0 checked.
                If strArea = "ALL" Then
                    clbUserArea.UnCheckAll()
                    clbUserArea.Items(0).CheckState = CheckState.Checked
                    Exit While
                Else
                    For ll = 0 To clbUserArea.Items.Count - 1
                        If strArea = clbUserArea.Items(ll).ToString Then
                            clbUserArea.Items(ll).CheckState = CheckState.Checked
                        End If
                    Next
                End If
            End While
        Else
            ' No stored rows is treated the same as "ALL": only item 0 is checked.
            clbUserArea.Items(0).CheckState = CheckState.Checked
        End If
        oReader.Close()

        strSQL = "SELECT UserID, Auth_Company FROM Security_User_Auth_Company"
        strSQL &= " WHERE UserID = N'" & Replace(strUserID, "'", "''") & "'"
        strSQL &= " ORDER BY Auth_Company"
        oReader = DatabaseHelper.cmdExcuteReader(strSQL)
        clbUserCompany.UnCheckAll()
        If oReader.HasRows Then
            While oReader.Read()
                strCompany = oReader("Auth_Company").ToString()
                If strCompany = "ALL" Then
                    clbUserCompany.UnCheckAll()
                    clbUserCompany.Items(0).CheckState = CheckState.Checked
                    Exit While
                Else
                    For ll = 0 To clbUserCompany.Items.Count - 1
                        If strCompany = clbUserCompany.Items(ll).ToString Then
                            clbUserCompany.Items(ll).CheckState = CheckState.Checked
                        End If
                    Next
                End If
            End While
        Else
            clbUserCompany.Items(0).CheckState = CheckState.Checked
        End If
        oReader.Close()

        strSQL = "SELECT UserID, Auth_AccessRight  FROM Security_User_Auth_AccessRight"
        strSQL &= " WHERE UserID = N'" & Replace(strUserID, "'", "''") & "'"
        strSQL &= " ORDER BY Auth_AccessRight"
        oReader = DatabaseHelper.cmdExcuteReader(strSQL)
        clbUserAccessRight.UnCheckAll()
        If oReader.HasRows Then
            While oReader.Read()
                strAccessRight = oReader("Auth_AccessRight").ToString()
                If strAccessRight = "ALL" Then
                    clbUserAccessRight.UnCheckAll()
                    clbUserAccessRight.Items(0).CheckState = CheckState.Checked
                    Exit While
                Else
                    For ll = 0 To clbUserAccessRight.Items.Count - 1
                        If strAccessRight = clbUserAccessRight.Items(ll).ToString Then
                            clbUserAccessRight.Items(ll).CheckState = CheckState.Checked
                        End If
                    Next
                End If
            End While
        Else
            clbUserAccessRight.Items(0).CheckState = CheckState.Checked
        End If
        oReader.Close()

        m_UserID = strUserID
        m_bUserAccountNew = False

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the account on the focused grid row into the editors. Any failure is reported in a
    ''' message box instead of being raised.
    ''' </summary>
    Private Sub ShowUserAccount()
        Try
            ' The editors are enabled before loading. If a later step throws, they stay enabled
            ' and keep whatever values were loaded up to that point.
            EnableUserAccount()                                     'User Account 입력란 Enable

            ' Get the ID that is associated with the focused row.
            Dim strUserID As String
            ' Column index 1 is bound to UserID in ShowUserAccountList. With no focused row, the
            ' cell value is Nothing, ToString throws, and the handler below shows the message.
            strUserID = gvUserList.GetRowCellValue(gvUserList.FocusedRowHandle, gvUserList.Columns.Item(1)).ToString

            ShowUserAccountApplicationList(strUserID)
            ShowUserAccountAuthList(strUserID)

            ' Runs only after both loaders have filled the controls it checks.
            ValidCheckUserAccount()

            ' The ID box is disabled last, so the loaded ID cannot be edited while an existing
            ' account is shown.
            teUserID.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "VantagePoint")
        End Try
    End Sub

#End Region

#Region " -- Notification Option "

    ''' <summary>
    ''' Reads every App_EventOption row into EventOptionClass objects, binds the list to the
    ''' notification grid, and then has DisplayOptionEventName swap the type/status and sound codes
    ''' for display text.
    ''' </summary>
    Private Sub ShowEventOption()
        Dim strSQL As String

        Dim bSoundChk As Boolean
        Dim bNotifChk As Boolean
        Dim bMonitoring As Boolean
        Dim bSave As Boolean
        Dim strSoundType As String
        Dim oReader As OleDb.OleDbDataReader

        Dim listEventOption As New ArrayList
        Dim itemEventOption As EventOptionClass
        Dim evttype As String
        Dim evtstatus As String

        strSQL = "SELECT * FROM App_EventOption"
        strSQL &= " ORDER BY EvtType, EvtStatus"

        oReader = DatabaseHelper.cmdExcuteReader(strSQL)
        Try
        While oReader.Read
            evttype = oReader("EvtType").ToString
            evtstatus = oReader("EvtStatus").ToString
            ' CBool accepts "True"/"False" and numeric strings such as "1" or "0". An empty or
            ' NULL column gives "", which throws. The Finally block then closes the reader, and
            ' the exception leaves this method.
            bMonitoring = CBool(oReader("EvtMonitoring").ToString)
            bSave = CBool(oReader("EvtSave").ToString)
            bNotifChk = CBool(oReader("EvtNoti").ToString)
            bSoundChk = CBool(oReader("EvtSound").ToString)
            strSoundType = oReader("EvtSoundType").ToString
            ' The event name starts empty and is filled in later by DisplayOptionEventName.
            itemEventOption = New EventOptionClass(evttype, evtstatus, "", bMonitoring, bSave, bSoundChk, bNotifChk, strSoundType)
            listEventOption.Add(itemEventOption)
        End While
        Finally
            oReader.Close()
        End Try

        ' If the table is empty, the grid's data source is left as it was, and the name pass below
        ' still runs over whatever rows the grid holds.
        If listEventOption.Count <> 0 Then
            grdEventNotiOption.DataSource = listEventOption
            ' These field names match EventOptionClass's property names, which is how the grid
            ' reads values from the ArrayList items.
            gvEventNotiOption.Columns.Item(0).FieldName = "EventType"
            gvEventNotiOption.Columns.Item(1).FieldName = "EventStatus"
            gvEventNotiOption.Columns.Item(2).FieldName = "EventName"
            gvEventNotiOption.Columns.Item(3).FieldName = "EventMonitoring"
            gvEventNotiOption.Columns.Item(4).FieldName = "EventSave"
            gvEventNotiOption.Columns.Item(5).FieldName = "NotificationDisplay"
            gvEventNotiOption.Columns.Item(6).FieldName = "AlarmSound"
            gvEventNotiOption.Columns.Item(7).FieldName = "SoundType"

            gvEventNotiOption.RefreshData()
            gvEventNotiOption.BestFitColumns()
        End If

        DisplayOptionEventName()

        ' Column widths are fitted again because the event names and sound texts written by
        ' DisplayOptionEventName can widen the columns.
        gvEventNotiOption.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Replaces the codes in each grid row with display text. EventType and EventStatus choose the
    ''' name, and the raw SoundType code is replaced by its label. Each change is written back
    ''' through the bound EventOptionClass setters.
    ''' </summary>
    Private Sub DisplayOptionEventName()
        Dim strEventName As String
        Dim strEventType As String = ""
        Dim strEventStatus As String = ""
        Dim strSoundType As String = ""
        Dim itmEventType As Object
        Dim itmEventStatus As Object
        Dim itmSoundType As Object
        Dim strFilter As String = ""

        Try
            gvEventNotiOption.BeginUpdate()
            gvEventNotiOption.BeginDataUpdate()
            ' Filtering is switched off so DataRowCount and the handles 0 to n-1 cover every bound
            ' row. The Finally block switches it back on.
            gvEventNotiOption.ActiveFilterEnabled = False

            For ir As Integer = 0 To gvEventNotiOption.DataRowCount - 1

                strEventName = ""
                strSoundType = ""

                gvEventNotiOption.ExpandMasterRow(ir, 0)

                itmEventType = gvEventNotiOption.GetRowCellValue(ir, "EventType")
                itmEventStatus = gvEventNotiOption.GetRowCellValue(ir, "EventStatus")
                itmSoundType = gvEventNotiOption.GetRowCellValue(ir, "SoundType")

                ' EventType and EventStatus are strings compared against numbers by late binding.
                ' For example, type "1" with status "5" takes itmie4(5). A status beyond the array
                ' bounds throws, the loop stops, and the remaining rows keep empty names. Types
                ' other than 0, 1 and 3, and SE statuses other than 0, 1, 2 and 70, leave the name
                ' empty.
                Select Case itmEventType
                    Case 0                                              'RE
                        strEventName = itmre(CInt(itmEventStatus))
                    Case 1                                              'IE4
                        strEventName = itmie4(CInt(itmEventStatus))
                    Case 3                                              'SE
                        Select Case itmEventStatus
                            Case 0
                                strEventName = itmse00                  'Alarm 해제
                            Case 1
                                strEventName = itmse01                  'External Alarm 발생
                            Case 2
                                strEventName = itmse02                  'Alarm 발생
                            Case 70
                                strEventName = itmse70                  'DRCA Run
                        End Select
                End Select

                gvEventNotiOption.SetRowCellValue(ir, "EventName", strEventName)

                ' strSoundType is reset to "" for each row, so any code other than "N" (itm1001)
                ' or "A" (itm1002) is written back as an empty string.
                Select Case itmSoundType
                    Case "N"                                            'Conti...
                        strSoundType = itm1001
                    Case "A"                                            'Auto stop...
                        strSoundType = itm1002
                End Select

                gvEventNotiOption.SetRowCellValue(ir, "SoundType", strSoundType)
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "VantagePoint")
        Finally
            ' Runs even after an exception, so filtering is restored and the
            ' BeginUpdate/BeginDataUpdate calls are always matched.
            gvEventNotiOption.ActiveFilterEnabled = True
            gvEventNotiOption.EndDataUpdate()
            gvEventNotiOption.EndUpdate()
        End Try
    End Sub
#End Region

End Class

#Region " -- Notification Option class "

''' <summary>
''' Row object for the notification option grid. Its property names are the grid's field names, and
''' the setters let DisplayOptionEventName write EventName and SoundType back through the grid.
''' </summary>
Public Class EventOptionClass
    Private _EventType As String
    Private _EventStatus As String
    Private _EventName As String
    ''' <summary>
    ''' The four flag fields are Strings while their properties are Boolean. Values pass through
    ''' implicit conversion, so True is stored as "True" and reads back as True.
    ''' </summary>
    Private _EventMonitoring As String
    Private _EventSave As String
    Private _AlarmSound As String
    Private _NotificationDisplay As String
    Private _SoundType As String

    Public Sub New(ByVal EventType As String, ByVal EventStatus As String, ByVal EventName As String, _
                   ByVal EventMonitoring As Boolean, ByVal EventSave As Boolean, _
                   ByVal AlarmSound As Boolean, ByVal NotificationDisplay As Boolean, ByVal SoundType As String)
        _EventType = EventType
        _EventStatus = EventStatus
        _EventName = EventName
        _EventMonitoring = EventMonitoring
        _EventSave = EventSave
        _AlarmSound = AlarmSound
        _NotificationDisplay = NotificationDisplay
        _SoundType = SoundType
    End Sub

    ''' <summary>
    ''' EventType and EventStatus hold the raw codes from App_EventOption. DisplayOptionEventName
    ''' compares them numerically to choose the event name.
    ''' </summary>
    Public Property EventType() As String
        Get
            Return _EventType
        End Get

        Set(ByVal Value As String)
            _EventType = Value
        End Set
    End Property

    Public Property EventStatus() As String
        Get
            Return _EventStatus
        End Get

        Set(ByVal Value As String)
            _EventStatus = Value
        End Set
    End Property

    Public Property EventName() As String
        Get
            Return _EventName
        End Get

        Set(ByVal Value As String)
            _EventName = Value
        End Set
    End Property

    Public Property EventMonitoring() As Boolean
        Get
            Return _EventMonitoring
        End Get

        Set(ByVal Value As Boolean)
            _EventMonitoring = Value
        End Set
    End Property

    Public Property EventSave() As Boolean
        Get
            Return _EventSave
        End Get

        Set(ByVal Value As Boolean)
            _EventSave = Value
        End Set
    End Property

    Public Property AlarmSound() As Boolean
        Get
            Return _AlarmSound
        End Get

        Set(ByVal Value As Boolean)
            _AlarmSound = Value
        End Set
    End Property

    Public Property NotificationDisplay() As Boolean
        Get
            Return _NotificationDisplay
        End Get

        Set(ByVal Value As Boolean)
            _NotificationDisplay = Value
        End Set
    End Property

    ''' <summary>
    ''' SoundType holds the raw code, "N" or "A", until DisplayOptionEventName replaces it with
    ''' display text.
    ''' </summary>
    Public Property SoundType() As String
        Get
            Return _SoundType
        End Get

        Set(ByVal Value As String)
            _SoundType = Value
        End Set
    End Property

End Class

#End Region
