' Edits the individual door access rights of one cardholder card, keyed by m_PersonID and
' m_PersonCardIndex, which the caller sets before the form loads. Two ArrayLists back two
' DevExpress grids: myDoorList holds the enabled doors still on offer, and myAccessRightList holds
' the doors granted, each with a time schedule. Moving doors between the grids takes each door's
' matching name, area and floor entry out of the list it leaves. On load the form reads its
' language text, fills the combos and lists, then shows the card's stored rights; choosing a named
' access right in a combo replaces the granted list with that right's doors. Saving deletes the
' card's stored rows and writes one row per entry or exit reader of each granted door.
Imports CyteTecon
Imports CyteTecon.Common
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper

Imports System.Data.OleDb
''' <summary>
''' Form state is the four m_ fields set by the caller, the two bound lists and the language
''' strings, which LoadLanguageXml fills.
''' </summary>
Public Class IndividualAccessRight
    ''' <summary>
    ''' With m_PersonCardIndex this is the PersonID/IDIndex key of the select, delete and insert on
    ''' Data_Person_Cardholder_Indi_AccessRight. ValidCheckIndiAccessRight stops any write while
    ''' either is empty.
    ''' </summary>
    Public m_PersonID As String
    Public m_PersonName As String
    Public m_PersonCardIndex As String
    Public m_PersonCard As String


    ''' <summary>
    ''' Holds IndiAccessRightList items bound to grdAccessRightList. The same object stays bound
    ''' while items are added and removed, so every change is followed by a rebind and RefreshData.
    ''' SaveIndividualAccessRight reads the grid rows rather than this list.
    ''' </summary>
    Private myAccessRightList As New ArrayList()
    ''' <summary>
    ''' Holds DoorList items bound to grdDoorList; a door granted to the card is taken out of here
    ''' so it is not offered twice.
    ''' </summary>
    Private myDoorList As New ArrayList()

#Region "========== Variables holding Language Text =========="
    ''' <summary>
    ''' These strings get their text only from LoadLanguageXml, so anything that shows them or puts
    ''' them into a grid or combo must run after it; Load calls it first.
    ''' </summary>
    Dim msg0001 As String
    Dim msg0002 As String
    Dim msgUserPermissionDeny As String

    Dim msg0015 As String
    Dim msg0016 As String

    Dim msg0036 As String
    Dim msg1706 As String    '저장완료.

    Dim msg0901 As String
    Dim msg0902 As String
    Dim msg0903 As String
    Dim msg0904 As String
    Dim msg0905 As String
    Dim msg0906 As String
    Dim msg0907 As String

    Dim itmAll As String
    Dim citAll As String
    Dim itmDisable As String
    Dim itmEnable As String

    Dim cit0000 As String
    Dim cit0001 As String

    Dim itm1051 As String
    Dim itm1052 As String
    Dim itm1053 As String
    Dim itm1054 As String
    Dim itm1055 As String

    ''' <summary>
    ''' Label used for a door with no time schedule: it replaces an empty TimescheduleName read from
    ''' the database, is the first item of riCboTS, and is the schedule each newly added door starts
    ''' with.
    ''' </summary>
    Dim itm1003 As String

    ''' <summary>
    ''' Grid captions are reapplied after each rebind, as the column captions are set by position.
    ''' </summary>
    Dim grdColDoor As String
    Dim grdColArea As String
    Dim grdColFloor As String
    Dim grdColTimeschedule As String
    Dim grdCHReportNormalCol(8) As String
    Dim grdCHReportAccessCardCol(9) As String

#End Region

#Region "========== Form Language Setting =========="
    ''' <summary>
    ''' Reads the XML language file beside the executable into a DataSet and routes each table by
    ''' name to its controls and fields. Tables with other names are skipped, every row of a routed
    ''' table overwrites the same fields so the last row wins, and a column missing from a routed
    ''' table makes dr.Item throw.
    ''' </summary>
    Friend Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim FilePath As String = ""
        ' The path is relative to Application.StartupPath, so it does not depend on the process
        ' working directory.
        FilePath = Application.StartupPath & "/" & strLanguageFile

        Dim ds As New DataSet
        ds = XmlHelper.ReadXMLFile(FilePath)

        Dim tb1 As New DataTable
        Dim dr As DataRow = Nothing
        Dim i As Integer = 0

        ' now fill the rows 
        Cursor.Current = Cursors.WaitCursor
        Me.LayoutControlGroup.BeginUpdate()


        ' LayoutControlGroup.BeginUpdate above holds back layout changes until EndUpdate below, so
        ' the caption changes are laid out once.
        For Each tb1 In ds.Tables
            For Each dr In tb1.Rows
                ' One label text is reused for the three access-right combos with " #1", " #2" and
                ' " #3" appended.
                If tb1.TableName = "CardHolderForm" Then
                    lbIndiAccessRightTitle.Text = dr.Item("lbIndiAccessRightTitle").ToString.Trim
                    lkExit.Text = dr.Item("lkExit").ToString.Trim

                    tabIndiAccessRight.Text = dr.Item("tabIndiAccessRight").ToString.Trim
                    lbPersonName.Text = dr.Item("lbPersonName").ToString.Trim
                    lbPersonID.Text = dr.Item("lbPersonID").ToString.Trim

                    btIndiAccessRightSave.Text = dr.Item("btIndiAccessRightSave").ToString.Trim

                    grpAccessRight.Text = dr.Item("grpAccessRight").ToString.Trim
                    lbAccessRight1.Text = dr.Item("lbAccessRight").ToString.Trim & " #1"
                    lbAccessRight2.Text = dr.Item("lbAccessRight").ToString.Trim & " #2"
                    lbAccessRight3.Text = dr.Item("lbAccessRight").ToString.Trim & " #3"

                    grpAccessRightList.Text = dr.Item("lbAccessGroupList").ToString.Trim
                    ' The door grid group reuses the door column text instead of a key of its own.
                    grpDoorList.Text = dr.Item("grdColDoor").ToString.Trim

                    grdColDoor = dr.Item("grdColDoor").ToString.Trim
                    grdColArea = dr.Item("grdColArea").ToString.Trim
                    grdColFloor = dr.Item("grdColFloor").ToString.Trim
                    grdColTimeschedule = dr.Item("grdColTimeschedule").ToString.Trim

                ElseIf tb1.TableName = "CardHolderFormMessage" Then
                    msg0001 = dr.Item("msg0001").ToString.Trim
                    msg0002 = dr.Item("msg0002").ToString.Trim
                    msg0015 = dr.Item("msg0015").ToString.Trim
                    msg0016 = dr.Item("msg0016").ToString.Trim

                    msg0036 = dr.Item("msg0036").ToString.Trim
                    msg1706 = dr.Item("msg1706").ToString.Trim

                ElseIf tb1.TableName = "CardHolderFormItem" Then
                    itm1051 = dr.Item("itm1051").ToString.Trim
                    itm1052 = dr.Item("itm1052").ToString.Trim
                    itm1053 = dr.Item("itm1053").ToString.Trim
                    itm1054 = dr.Item("itm1054").ToString.Trim
                    itm1055 = dr.Item("itm1055").ToString.Trim
                    itm1003 = dr.Item("itm1003").ToString.Trim
                ElseIf tb1.TableName = "CommonItem" Then
                    ' The CommonItem values "All", "Disable" and "Enable" each fill two fields
                    ' with the same text.
                    citAll = dr.Item("All").ToString.Trim
                    cit0000 = dr.Item("Disable").ToString.Trim
                    cit0001 = dr.Item("Enable").ToString.Trim

                    itmDisable = dr.Item("Disable").ToString.Trim
                    itmEnable = dr.Item("Enable").ToString.Trim
                    itmAll = dr.Item("All").ToString.Trim
                ElseIf tb1.TableName = "commonMessage" Then
                    ' The commonMessage table also holds the wait dialog's caption and text,
                    ' msg0901 and msg0902.
                    msgUserPermissionDeny = dr.Item("msgUserPermissionDeny").ToString.Trim

                    msg0901 = dr.Item("msg0901").ToString.Trim
                    msg0902 = dr.Item("msg0902").ToString.Trim
                    msg0903 = dr.Item("msg0903").ToString.Trim
                    msg0904 = dr.Item("msg0904").ToString.Trim
                    msg0905 = dr.Item("msg0905").ToString.Trim
                    msg0906 = dr.Item("msg0906").ToString.Trim
                    msg0907 = dr.Item("msg0907").ToString.Trim

                End If
            Next
        Next
        

        ' Restores layout updates and the normal cursor once all tables have been read.
        Me.LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub
#End Region

    ''' <summary>
    ''' Switches all the inputs, both grids and the add, remove and save buttons on or off together;
    ''' Load passes True.
    ''' </summary>
    Private Sub IndiAccessRightInputEnableDisable(ByVal blnEnable As Boolean)
        tbPersonName.Enabled = blnEnable
        tbPersonID.Enabled = blnEnable
        cbAccessRight1.Enabled = blnEnable
        cbAccessRight2.Enabled = blnEnable
        cbAccessRight3.Enabled = blnEnable

        grdAccessRightList.Enabled = blnEnable
        grdDoorList.Enabled = blnEnable

        btAccessRightRemove.Enabled = blnEnable
        btAccessRightAdd.Enabled = blnEnable

        btIndiAccessRightSave.Enabled = blnEnable
    End Sub

    Private Sub IndividualAccessRight_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Order matters here: the language text must exist before captions are set and before
    ''' SetTimeschedule puts itm1003 into riCboTS.
    ''' </summary>
    Private Sub IndividualAccessRight_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Individual Access Right :: VantagePoint"

        LoadLanguageXml(gLanguage)

        LayoutControlGroup.BeginUpdate()
        ' Fills the three access-right combos with every named access right.
        InitIndiAccessRightData()
        ' The door list and schedules are rebuilt again inside DisplayIndiAccessRight, so the
        ' stored grants it reads are removed from a fresh full door list.
        SetDoorList()
        SetTimeschedule()
        SetGridInitialize()

        IndiAccessRightInputEnableDisable(True)
        ' Loads the rows already stored for the card into the granted grid; with no stored rows
        ' the grid stays unbound.
        DisplayIndiAccessRight(m_PersonID, m_PersonCardIndex)
        LayoutControlGroup.EndUpdate()
    End Sub

    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks with msg0002 and, on Yes, shows the Login dialog modally over this form.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myLResult As MsgBoxResult = MsgBox(msg0002, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")

        If myLResult = MsgBoxResult.Yes Then
            Dim login As New Login
            login.ShowDialog(Me)
        End If
    End Sub

    '<summary>
    'individual access right 정보 및 individual access right를 저장한다.
    '</summary>
    '<param name="sender">object</param>
    '<param name="e">EventArgs</param>
    '<remarks></remarks>
    Private Sub btIndiAccessRightSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btIndiAccessRightSave.Click
        ' Delete runs before save; each step checks ValidCheckIndiAccessRight first and writes
        ' nothing if the card key is empty.
        DeleteIndividualAccessRight()
        SaveIndividualAccessRight()
    End Sub

#Region "====================== AccessRight ComboBox SelectIndexChanged ======================"

    ''' <summary>
    ''' Each of the three combo handlers rebuilds the granted list from all three selected
    ''' access-right names, not just the one changed, so doors added by hand or loaded from stored
    ''' rows are replaced. When the result is False the changed combo is cleared.
    ''' </summary>
    Friend Sub cbAccessRight1_SELECTedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbAccessRight1.SelectedIndexChanged
        Dim blnDisplay As Boolean = DisplayRegistredAccessRight(cbAccessRight1.Text, cbAccessRight2.Text, cbAccessRight3.Text)
        If blnDisplay = False Then cbAccessRight1.Text = ""
    End Sub

    Friend Sub cbAccessRight2_SELECTedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbAccessRight2.SelectedIndexChanged
        Dim blnDisplay As Boolean = DisplayRegistredAccessRight(cbAccessRight1.Text, cbAccessRight2.Text, cbAccessRight3.Text)
        If blnDisplay = False Then cbAccessRight2.Text = ""
    End Sub

    Friend Sub cbAccessRight3_SELECTedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbAccessRight3.SelectedIndexChanged
        Dim blnDisplay As Boolean = DisplayRegistredAccessRight(cbAccessRight1.Text, cbAccessRight2.Text, cbAccessRight3.Text)
        If blnDisplay = False Then cbAccessRight3.Text = ""
    End Sub

#End Region


    ''' <summary>
    ''' The add button and a double-click on the door grid both move the selected doors into the
    ''' granted list.
    ''' </summary>
    Private Sub btAccessRightAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btAccessRightAdd.Click
        AddAccessRightItem()
    End Sub

    ''' <summary>
    ''' The remove button and a double-click on the granted grid both move the selected doors back
    ''' to the door list.
    ''' </summary>
    Private Sub btAccessRightRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btAccessRightRemove.Click
        RemoveRegisteredDeviceItem()
    End Sub

    Private Sub grdDoorList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdDoorList.DoubleClick
        AddAccessRightItem()
    End Sub

    Private Sub grdAccessGroupList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdAccessRightList.DoubleClick
        RemoveRegisteredDeviceItem()
    End Sub

#Region "========== AccessGroup 및 GridControl List를 초기화한다. =========="
    ''' <summary>
    ''' Both grids allow selecting several whole rows, which AddAccessRightItem and
    ''' RemoveRegisteredDeviceItem rely on through GetSelectedRows.
    ''' </summary>
    Private Sub SetGridInitialize()
        With gvDoorList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            ' The door grid is read-only; gvAccessRightList keeps its default editing so its
            ' schedule cell can be changed through the riCboTS editor.
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False
        End With


        With gvAccessRightList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False
            ' Captions go by position: column 0 door, 1 schedule, 2 area, 3 floor, the order of
            ' the IndiAccessRightList constructor arguments. SaveIndividualAccessRight reads
            ' columns 0 and 1 by the same positions.
            gvAccessRightList.Columns(0).Caption = grdColDoor
            gvAccessRightList.Columns(1).Caption = grdColTimeschedule
            gvAccessRightList.Columns(2).Caption = grdColArea
            gvAccessRightList.Columns(3).Caption = grdColFloor

        End With
    End Sub
#End Region

#Region "========== Management AccessGroup List =========="

    ''' <summary>
    ''' Shows the card's stored individual rights, reading the key from m_PersonID and
    ''' m_PersonCardIndex. It rebuilds the door list and schedule combo, empties the granted list,
    ''' reads one row per door and schedule, adds rows not already listed and takes each door read
    ''' out of the door list.
    ''' </summary>
    Private Sub DisplayIndiAccessRight(ByVal paPersonID As String, ByVal paIDIndex As String)
        Dim strSQLSelect As String = ""
        Dim oReader As OleDbDataReader

        Dim blnCheckDuplicatedAccessRightList As Boolean

        ' The wait dialog stays up for the whole reload and is closed when the Using block ends.
        Using wait As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, New Size(1200, 80))

            SetDoorList()
            SetTimeschedule()

            ' The old grid binding is dropped before the list is cleared; the grid is bound again
            ' only if at least one row is read.
            myAccessRightList.Clear()
            grdAccessRightList.DataSource = Nothing

            ' ReaderID is not selected, so DISTINCT folds the entry and exit reader rows that
            ' SaveIndividualAccessRight writes for one door into one grid row. A door saved with
            ' both readers under schedule Day gives two stored rows but one row here.
            strSQLSelect = ""
            strSQLSelect = strSQLSelect & " SELECT "
            strSQLSelect = strSQLSelect & "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
            strSQLSelect = strSQLSelect & " FROM Data_Person_Cardholder_Indi_AccessRight "
            ' Left joins keep a stored row whose schedule is gone; its NULL name reads as "" and
            ' is shown as itm1003.
            strSQLSelect = strSQLSelect & "     LEFT OUTER JOIN System_Timeschedule_Master ON Data_Person_Cardholder_Indi_AccessRight.TimescheduleID = System_Timeschedule_Master.TimescheduleID "
            strSQLSelect = strSQLSelect & "     LEFT OUTER JOIN System_Device_Door ON dbo.Data_Person_Cardholder_Indi_AccessRight.SystemWorkID = System_Device_Door.SystemWorkID "
            strSQLSelect = strSQLSelect & "     AND Data_Person_Cardholder_Indi_AccessRight.DeviceID = System_Device_Door.DeviceID "
            strSQLSelect = strSQLSelect & "     AND Data_Person_Cardholder_Indi_AccessRight.DoorID = System_Device_Door.DoorID"
            strSQLSelect = strSQLSelect & " WHERE"
            ' The filter on the joined door table drops rows with no matching door. Doors whose
            ' DoorEnable is NULL are kept, as SetDoorList offers them.
            strSQLSelect = strSQLSelect & "     (System_Device_Door.DoorEnable <> '0' OR (System_Device_Door.DoorEnable IS NULL AND System_Device_Door.DoorID IS NOT NULL)) AND"
            ' Limits the rows to this card; SqlText doubles any quote in the key so it sits inside
            ' the N'...' literal.
            strSQLSelect = strSQLSelect & "     Data_Person_Cardholder_Indi_AccessRight.PersonID = N'" & SqlText(m_PersonID) & "' AND Data_Person_Cardholder_Indi_AccessRight.IDIndex = N'" & SqlText(m_PersonCardIndex) & "'"


            ' The reader is read forward once and closed at the end of the Using block.
            oReader = DatabaseHelper.cmdExcuteReader(strSQLSelect)

            Do While oReader.Read
                ' If the door, area and floor are already listed, the row is not added; with a
                ' different schedule the user is warned and the row listed first keeps its
                ' schedule.
                blnCheckDuplicatedAccessRightList = CheckDuplicatedAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, "")

                If blnCheckDuplicatedAccessRightList = False Then
                    myAccessRightList.Add(New IndiAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, ""))
                End If
                ' Runs even for a skipped row, so the door leaves the door list either way; a door
                ' not in that list leaves it unchanged.
                SyncDoorList(oReader.Item("DoorName").ToString, oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString)
            Loop

            ' With no rows the grid stays unbound and keeps the captions SetGridInitialize set.
            If myAccessRightList.Count > 0 Then
                grdAccessRightList.DataSource = myAccessRightList
                gvAccessRightList.RefreshData()

                gvAccessRightList.Columns(0).Caption = grdColDoor
                gvAccessRightList.Columns(1).Caption = grdColTimeschedule
                gvAccessRightList.Columns(2).Caption = grdColArea
                gvAccessRightList.Columns(3).Caption = grdColFloor

                ' The schedule column is edited through riCboTS, whose items SetTimeschedule has
                ' just refilled.
                gvAccessRightList.Columns(1).ColumnEdit = riCboTS
                ' Area and floor are hidden but kept in the rows, since matching between the two
                ' lists compares them.
                gvAccessRightList.Columns(2).Visible = False
                gvAccessRightList.Columns(3).Visible = False

                gvAccessRightList.BestFitColumns()
            End If
            oReader.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Replaces the granted list with the doors of up to three named access rights, run as three
    ''' queries that differ only in the name. Rows from right 1 are added first, so when right 2 or
    ''' 3 lists the same door under another schedule the user is warned and right 1's schedule
    ''' stays. Each row carries its right's name for that warning.
    ''' </summary>
    Friend Function DisplayRegistredAccessRight(ByVal strAccessRight1Name As String, ByVal strAccessRight2Name As String, ByVal strAccessRight3Name As String) As Boolean
        Dim strSQLSelect As String = ""
        Dim oReader As OleDbDataReader

        Dim blnCheckDuplicatedAccessRightList As Boolean

        Using wait As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, New Size(1200, 80))

            SetDoorList()
            SetTimeschedule()

            ' Doors added by hand and rows read from stored individual rights are dropped here.
            myAccessRightList.Clear()
            grdAccessRightList.DataSource = Nothing

            strSQLSelect = ""
            strSQLSelect = strSQLSelect & " SELECT"
            strSQLSelect = strSQLSelect & "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
            strSQLSelect = strSQLSelect & " FROM"
            strSQLSelect = strSQLSelect & "     Data_AccessRight_Detail LEFT JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID"
            strSQLSelect = strSQLSelect & "     LEFT JOIN System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID"
            strSQLSelect = strSQLSelect & "     AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID "
            strSQLSelect = strSQLSelect & "     LEFT JOIN Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID"
            strSQLSelect = strSQLSelect & " WHERE"
            ' Unlike the filter in DisplayIndiAccessRight, a door whose DoorEnable is NULL fails
            ' this test, since a comparison with NULL is not true.
            strSQLSelect = strSQLSelect & "     System_Device_Door.DoorEnable <> '0' AND"
            strSQLSelect = strSQLSelect & "     Data_AccessRight_Master.AccessRightName"
            strSQLSelect = strSQLSelect & "     IN (N'" & SqlText(strAccessRight1Name) & "')"

            oReader = DatabaseHelper.cmdExcuteReader(strSQLSelect)

            Do While oReader.Read

                ' The right's name passed here only appears in the warning message about differing
                ' schedules.
                blnCheckDuplicatedAccessRightList = CheckDuplicatedAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, strAccessRight1Name)
                If blnCheckDuplicatedAccessRightList = False Then
                    myAccessRightList.Add(New IndiAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, strAccessRight1Name))
                End If
                ' Each door read is taken out of the door list, even when its row was skipped as a
                ' duplicate.
                SyncDoorList(oReader.Item("DoorName").ToString, oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString)
            Loop
            oReader.Close()
            ' The second query repeats the first for the name in cbAccessRight2.
            strSQLSelect = ""
            strSQLSelect = strSQLSelect & " SELECT"
            strSQLSelect = strSQLSelect & "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
            strSQLSelect = strSQLSelect & " FROM"
            strSQLSelect = strSQLSelect & "     Data_AccessRight_Detail LEFT JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID"
            strSQLSelect = strSQLSelect & "     LEFT JOIN System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID"
            strSQLSelect = strSQLSelect & "     AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID "
            strSQLSelect = strSQLSelect & "     LEFT JOIN Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID"
            strSQLSelect = strSQLSelect & " WHERE"
            strSQLSelect = strSQLSelect & "     System_Device_Door.DoorEnable <> '0' AND"
            strSQLSelect = strSQLSelect & "     Data_AccessRight_Master.AccessRightName"
            strSQLSelect = strSQLSelect & "     IN (N'" & SqlText(strAccessRight2Name) & "')"

            oReader = DatabaseHelper.cmdExcuteReader(strSQLSelect)

            Do While oReader.Read

                blnCheckDuplicatedAccessRightList = CheckDuplicatedAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, strAccessRight2Name)
                If blnCheckDuplicatedAccessRightList = False Then
                    myAccessRightList.Add(New IndiAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, strAccessRight2Name))
                End If
                SyncDoorList(oReader.Item("DoorName").ToString, oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString)
            Loop
            oReader.Close()

            ' The third query repeats the first for the name in cbAccessRight3.
            strSQLSelect = ""
            strSQLSelect = strSQLSelect & " SELECT"
            strSQLSelect = strSQLSelect & "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
            strSQLSelect = strSQLSelect & " FROM"
            strSQLSelect = strSQLSelect & "     Data_AccessRight_Detail LEFT JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID"
            strSQLSelect = strSQLSelect & "     LEFT JOIN System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID"
            strSQLSelect = strSQLSelect & "     AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID "
            strSQLSelect = strSQLSelect & "     LEFT JOIN Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID"
            strSQLSelect = strSQLSelect & " WHERE"
            strSQLSelect = strSQLSelect & "     System_Device_Door.DoorEnable <> '0' AND"
            strSQLSelect = strSQLSelect & "     Data_AccessRight_Master.AccessRightName"
            strSQLSelect = strSQLSelect & "     IN (N'" & SqlText(strAccessRight3Name) & "')"

            oReader = DatabaseHelper.cmdExcuteReader(strSQLSelect)

            Do While oReader.Read

                blnCheckDuplicatedAccessRightList = CheckDuplicatedAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, strAccessRight3Name)
                If blnCheckDuplicatedAccessRightList = False Then
                    myAccessRightList.Add(New IndiAccessRightList(oReader.Item("DoorName").ToString, IIf(oReader.Item("TimescheduleName").ToString = "", itm1003, oReader.Item("TimescheduleName").ToString), oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString, strAccessRight3Name))
                End If
                SyncDoorList(oReader.Item("DoorName").ToString, oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString)
            Loop

            oReader.Close()

            ' The grid is bound only when at least one of the three rights gave a row.
            If myAccessRightList.Count > 0 Then
                grdAccessRightList.DataSource = myAccessRightList
                gvAccessRightList.RefreshData()

                gvAccessRightList.Columns(0).Caption = grdColDoor
                gvAccessRightList.Columns(1).Caption = grdColTimeschedule
                gvAccessRightList.Columns(2).Caption = grdColArea
                gvAccessRightList.Columns(3).Caption = grdColFloor

                gvAccessRightList.Columns(1).ColumnEdit = riCboTS
                gvAccessRightList.Columns(2).Visible = False
                gvAccessRightList.Columns(3).Visible = False

                gvAccessRightList.BestFitColumns()
            End If
        End Using
        Return True
    End Function
#End Region

#Region "========== Set ComboEdit =========="
    ''' <summary>
    ''' Refills the three access-right combos and enables them; called on load.
    ''' </summary>
    Private Sub InitIndiAccessRightData()
        Dim i As Integer = 0
        SetAccessRightData()

        cbAccessRight1.Enabled = True
        cbAccessRight2.Enabled = True
        cbAccessRight3.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills each combo with a blank first item followed by every AccessRightName sorted by name,
    ''' the same list in all three.
    ''' </summary>
    Private Sub SetAccessRightData()
        Dim oReader As OleDbDataReader
        Dim strSQLSelect As String = ""
        strSQLSelect = "SELECT * FROM Data_AccessRight_Master ORDER BY AccessRightName"
        oReader = DatabaseHelper.cmdExcuteReader(strSQLSelect)

        ' Items are cleared first so repeated calls do not stack the names.
        cbAccessRight1.Properties.Items.Clear()
        cbAccessRight2.Properties.Items.Clear()
        cbAccessRight3.Properties.Items.Clear()

        ' The blank item lets a combo be left without an access right.
        cbAccessRight1.Properties.Items.Add("")
        cbAccessRight2.Properties.Items.Add("")
        cbAccessRight3.Properties.Items.Add("")

        Do While oReader.Read
            cbAccessRight1.Properties.Items.Add(oReader.Item("AccessRightName").ToString)
            cbAccessRight2.Properties.Items.Add(oReader.Item("AccessRightName").ToString)
            cbAccessRight3.Properties.Items.Add(oReader.Item("AccessRightName").ToString)
        Loop
        oReader.Close()


    End Sub

#End Region

#Region "========== Controls the data that is provided with current =========="

    ''' <summary>
    ''' Resets the form to an empty grant: fresh combos, full door list, fresh schedules and an
    ''' unbound granted grid. Stored rows are not touched.
    ''' </summary>
    Private Sub NewAccessGroupData()
        InitIndiAccessRightData()
        SetDoorList()
        SetTimeschedule()

        myAccessRightList.Clear()
        grdAccessRightList.DataSource = Nothing
    End Sub


#Region "========== AccessGroup 시작 =========="

    ''' <summary>
    ''' Rebuilds the full list of usable doors in the order the query returns them; callers then
    ''' take granted doors out with SyncDoorList.
    ''' </summary>
    Private Sub SetDoorList()
        Dim oReader As OleDbDataReader
        Dim sqlSelect As String = ""

        ' The same list object is cleared and reused, and the grid is unbound first so it re-reads
        ' the new contents.
        myDoorList.Clear()
        grdDoorList.DataSource = Nothing

        sqlSelect = "SELECT * FROM System_Device_Door"
        ' Keeps doors whose DoorEnable is NULL as well as any value other than '0'.
        sqlSelect = sqlSelect & " WHERE DoorEnable <> N'0' OR DoorEnable IS NULL"
        oReader = DatabaseHelper.cmdExcuteReader(sqlSelect)

        Do While oReader.Read
            myDoorList.Add(New DoorList(oReader.Item("DoorName").ToString, oReader.Item("DoorLocationArea").ToString, oReader.Item("DoorLocationFloor").ToString))
        Loop
        oReader.Close()

        ' Columns follow the DoorList constructor order: 0 door, 1 area, 2 floor.
        grdDoorList.DataSource = myDoorList
        gvDoorList.RefreshData()

        gvDoorList.Columns(0).Caption = grdColDoor
        gvDoorList.Columns(1).Caption = grdColArea
        gvDoorList.Columns(2).Caption = grdColFloor

        ' Area and floor are hidden but still read by AddAccessRightItem from the hidden columns.
        gvDoorList.Columns(1).Visible = False
        gvDoorList.Columns(2).Visible = False

        gvDoorList.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Refills the riCboTS items with itm1003 first, then every schedule name in sorted order.
    ''' </summary>
    Private Sub SetTimeschedule()
        Dim oReader As OleDbDataReader
        Dim strSQLSelect As String = ""

        riCboTS.Items.Clear()
        ' itm1003 is set only by LoadLanguageXml, which Load runs before this.
        riCboTS.Items.Add(itm1003)
        strSQLSelect = "SELECT * FROM System_Timeschedule_Master"
        strSQLSelect = strSQLSelect & " ORDER BY TimescheduleName"
        oReader = DatabaseHelper.cmdExcuteReader(strSQLSelect)

        Do While oReader.Read
            riCboTS.Items.Add(oReader.Item("TimescheduleName").ToString)
        Loop
        oReader.Close()
    End Sub


#End Region

#End Region

#Region "========== Control Data =========="

    ''' <summary>
    ''' Replaces the card's stored rows with the granted grid's rows. For each row the door name in
    ''' column 0 is resolved to system work, device, door, entry reader and exit reader IDs, and the
    ''' schedule name in column 1 to a schedule ID. One row is inserted per non-empty reader ID, so
    ''' a door with both readers gives two rows and a door with neither gives none.
    ''' </summary>
    Private Sub SaveIndividualAccessRight()
        Dim i As Integer
        Dim paSystemWorkID As String
        Dim paDeviceID As String
        Dim paDoorID As String
        Dim paEntryReaderID As String
        Dim paExitReaderID As String
        Dim paReaderID As String
        Dim sqlInsert As String = ""
        Dim paTimescheduleID As String = ""
        Dim blnCheck As Boolean

        paSystemWorkID = ""
        paDeviceID = ""
        paDoorID = ""
        paReaderID = ""
        paEntryReaderID = ""
        paExitReaderID = ""
        paTimescheduleID = ""

        ' Nothing is deleted or written while either key field is empty.
        blnCheck = ValidCheckIndiAccessRight()
        If blnCheck = False Then Exit Sub

        ' All stored rows for the card are removed before inserting, so the grid contents become
        ' the full set.
        sqlInsert = "DELETE FROM Data_Person_Cardholder_Indi_AccessRight"
        sqlInsert = sqlInsert & " WHERE PersonID = N'" & SqlText(m_PersonID) & "' AND IDIndex = N'" & SqlText(m_PersonCardIndex) & "'"

        DatabaseHelper.cmdExcuteNonQuery(sqlInsert)

        ' DataRowCount is the number of data rows the view shows, so the rows saved are those
        ' visible in gvAccessRightList.
        For i = 0 To gvAccessRightList.DataRowCount - 1
            ' The lookups receive only the door name from column 0, not its area or floor.
            paSystemWorkID = getFieldValue("SystemWorkID", "System_Device_Door", "DoorName", gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString)
            paDeviceID = getDeviceID(gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "Door")
            paDoorID = getID(paDeviceID, gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "Door")

            ' Column 1 holds the schedule name chosen through riCboTS or the itm1003 label.
            paTimescheduleID = getID("", gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(1)).ToString, "Timeschedule")
            ' An empty lookup result is stored as "0", so the TimescheduleID column is never
            ' written empty.
            paTimescheduleID = IIf(paTimescheduleID = "", "0", paTimescheduleID)

            ' Entry and exit readers are looked up separately from the same door name; each
            ' non-empty one gets its own row below.
            paEntryReaderID = getID("", gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "EntryReader")
            paExitReaderID = getID("", gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "ExitReader")

            ' The entry-reader row and the exit-reader row differ only in ReaderID.
            If paEntryReaderID <> "" Then
                paReaderID = paEntryReaderID
                sqlInsert = ""
                sqlInsert = "INSERT INTO Data_Person_Cardholder_Indi_AccessRight"
                sqlInsert = sqlInsert & " (PersonID, IDIndex, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                sqlInsert = sqlInsert & " VALUES("
                sqlInsert = sqlInsert & "N'" & SqlText(m_PersonID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(m_PersonCardIndex) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paSystemWorkID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paDeviceID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paDoorID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paReaderID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paTimescheduleID) & "',"
                ' The update time is the local clock formatted as year-month-day and 24-hour time.
                sqlInsert = sqlInsert & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(gLoginID) & "',"
                sqlInsert = sqlInsert & "N'127.0.0.1')"

                DatabaseHelper.cmdExcuteNonQuery(sqlInsert)
            End If

            ' Same insert as above for the exit reader.
            If paExitReaderID <> "" Then
                paReaderID = paExitReaderID
                sqlInsert = ""
                sqlInsert = "INSERT INTO Data_Person_Cardholder_Indi_AccessRight"
                sqlInsert = sqlInsert & " (PersonID, IDIndex, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                sqlInsert = sqlInsert & " VALUES("
                sqlInsert = sqlInsert & "N'" & SqlText(m_PersonID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(m_PersonCardIndex) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paSystemWorkID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paDeviceID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paDoorID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paReaderID) & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(paTimescheduleID) & "',"
                sqlInsert = sqlInsert & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                sqlInsert = sqlInsert & "N'" & SqlText(gLoginID) & "',"
                sqlInsert = sqlInsert & "N'127.0.0.1')"

                DatabaseHelper.cmdExcuteNonQuery(sqlInsert)
            End If

        Next

        ' Reports msg1706 after the loop whatever number of rows was inserted, including none.
        MsgBox(msg1706, MsgBoxStyle.Information, "VantagePoint")
    End Sub

    ''' <summary>
    ''' Removes every stored individual access-right row of the card; does nothing while the key is
    ''' empty.
    ''' </summary>
    Private Sub DeleteIndividualAccessRight()
        Dim sqlInsert As String = ""
        Dim blnCheck As Boolean

        blnCheck = ValidCheckIndiAccessRight()
        If blnCheck = False Then Exit Sub

        sqlInsert = "DELETE FROM Data_Person_Cardholder_Indi_AccessRight"
        sqlInsert = sqlInsert & " WHERE PersonID = N'" & SqlText(m_PersonID) & "' AND IDIndex = N'" & SqlText(m_PersonCardIndex) & "'"

        DatabaseHelper.cmdExcuteNonQuery(sqlInsert)
    End Sub

    ''' <summary>
    ''' Prepares a value for an N'...' literal by doubling single quotes; a Nothing value becomes an
    ''' empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' For example O'Neil becomes O''Neil, which the database reads back as O'Neil.
        Return value.Replace("'", "''")
    End Function

#End Region

#Region "========== Check the data that is provided with saving =========="

    '<summary>
    'edit,save전에 Person, Indi access right의 badgid, ID값이 있는지 확인
    '</summary>
    '<returns></returns>
    '<remarks></remarks>
    Private Function ValidCheckIndiAccessRight() As Boolean
        ' Returns True unless either key field is empty. In Visual Basic an unset Nothing string
        ' compares equal to "", so an unset key also returns False.
        ValidCheckIndiAccessRight = True

        ' Returns on the first empty key; both must be present to pass.
        If m_PersonID = "" Then
            Return False
        End If
        If m_PersonCardIndex = "" Then
            Return False
        End If
    End Function

#End Region


#Region "========== AccessGroup List(Insert, Remove) =========="

    ''' <summary>
    ''' Moves the selected door-grid rows into the granted list. Each new entry starts with schedule
    ''' itm1003 and no access-right name, replacing any entry already granted for the same door,
    ''' area and floor. The doors are removed from myDoorList only after the loop, because the loop
    ''' still reads door-grid rows by the handles captured at its start.
    ''' </summary>
    Private Sub AddAccessRightItem()
        Dim i As Integer
        Dim aSelectedRows() As Integer
        Dim myTempList As New ArrayList()
        Dim myTempDoorItem As DoorList
        Dim myDoorItem As DoorList
        Dim j As Integer

        ' The selected handles are captured before the loop, as each pass moves the focused row.
        aSelectedRows = gvDoorList.GetSelectedRows

        ' Focusing each selected handle lets GetFocusedRowCellValue read that row, including the
        ' hidden area and floor columns.
        For i = 0 To gvDoorList.SelectedRowsCount - 1
            gvDoorList.FocusedRowHandle = aSelectedRows(i)

            ' Removes any entry already granted for this door so the added row replaces it; it
            ' rebinds only the granted grid, leaving the door-grid handles valid.
            SyncAccessRightList(gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(0)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(1)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(2)))

            ' Example: selecting Door A and Door B adds two rows, each with schedule itm1003 and
            ' an empty access-right name.
            myAccessRightList.Add(New IndiAccessRightList(gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(0)), itm1003, gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(1)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(2)), ""))

            myTempList.Add(New DoorList(gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(0)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(1)), gvDoorList.GetFocusedRowCellValue(gvDoorList.Columns(2))))
        Next

        ' For each recorded door, only the first matching door-list entry found from the end is
        ' removed.
        For i = 0 To myTempList.Count - 1
            myTempDoorItem = myTempList(i)
            For j = myDoorList.Count - 1 To 0 Step -1
                myDoorItem = myDoorList(j)

                If myTempDoorItem.DoorName = myDoorItem.DoorName And myTempDoorItem.DoorLocationArea = myDoorItem.DoorLocationArea And myTempDoorItem.DoorLocationFloor = myDoorItem.DoorLocationFloor Then
                    myDoorList.RemoveAt(j)
                    Exit For
                End If
            Next
        Next

        ' Both grids are unbound and bound again so they show the changed lists.
        grdAccessRightList.DataSource = Nothing
        grdDoorList.DataSource = Nothing

        grdAccessRightList.DataSource = myAccessRightList
        grdDoorList.DataSource = myDoorList
        gvAccessRightList.RefreshData()
        gvDoorList.RefreshData()

        gvAccessRightList.BestFitColumns()
        gvDoorList.BestFitColumns()

        ' Captions are reapplied by position after the rebind.
        gvDoorList.Columns(0).Caption = grdColDoor
        gvDoorList.Columns(1).Caption = grdColArea
        gvDoorList.Columns(2).Caption = grdColFloor

        gvAccessRightList.Columns(0).Caption = grdColDoor
        gvAccessRightList.Columns(1).Caption = grdColTimeschedule
        gvAccessRightList.Columns(2).Caption = grdColArea
        gvAccessRightList.Columns(3).Caption = grdColFloor

    End Sub

    ''' <summary>
    ''' Moves the selected granted rows back to the door list, which drops their chosen schedules.
    ''' The rows are removed from myAccessRightList only after the loop, so the granted-grid handles
    ''' read in the loop stay valid. Returned doors go to the end of the door list.
    ''' </summary>
    Private Sub RemoveRegisteredDeviceItem()
        Dim i As Integer
        Dim aSelectedRows() As Integer
        Dim myTempList As New ArrayList()
        Dim myTempDoorItem As DoorList
        Dim myDoorItem As IndiAccessRightList
        Dim j As Integer

        ' With an empty granted grid there is nothing to move.
        If gvAccessRightList.RowCount <= 0 Then
            Exit Sub
        End If

        aSelectedRows = gvAccessRightList.GetSelectedRows

        For i = 0 To gvAccessRightList.SelectedRowsCount - 1
            gvAccessRightList.FocusedRowHandle = aSelectedRows(i)

            ' Removes a door-list entry with the same key first, so adding the door back does not
            ' list it twice; this rebinds only the door grid.
            SyncDoorList(gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(0)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(2)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(3)))

            ' Area and floor come from hidden columns 2 and 3 of the granted grid.
            myDoorList.Add(New DoorList(gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(0)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(2)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(3))))

            myTempList.Add(New DoorList(gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(0)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(2)), gvAccessRightList.GetFocusedRowCellValue(gvAccessRightList.Columns(3))))
        Next


        ' For each recorded door only the first match found from the end of myAccessRightList is
        ' removed.
        For i = 0 To myTempList.Count - 1
            myTempDoorItem = myTempList(i)

            For j = myAccessRightList.Count - 1 To 0 Step -1
                myDoorItem = myAccessRightList(j)

                If myTempDoorItem.DoorName = myDoorItem.DoorName And myTempDoorItem.DoorLocationArea = myDoorItem.DoorLocationArea And myTempDoorItem.DoorLocationFloor = myDoorItem.DoorLocationFloor Then
                    myAccessRightList.RemoveAt(j)
                    Exit For
                End If
            Next
        Next

        grdAccessRightList.DataSource = Nothing
        grdDoorList.DataSource = Nothing


        grdAccessRightList.DataSource = myAccessRightList
        grdDoorList.DataSource = myDoorList
        gvAccessRightList.RefreshData()
        gvDoorList.RefreshData()

        gvDoorList.BestFitColumns()
        gvAccessRightList.BestFitColumns()

        gvDoorList.Columns(0).Caption = grdColDoor
        gvDoorList.Columns(1).Caption = grdColArea
        gvDoorList.Columns(2).Caption = grdColFloor

        gvAccessRightList.Columns(0).Caption = grdColDoor
        gvAccessRightList.Columns(1).Caption = grdColTimeschedule
        gvAccessRightList.Columns(2).Caption = grdColArea
        gvAccessRightList.Columns(3).Caption = grdColFloor

    End Sub

    ''' <summary>
    ''' Removes at most one door-list entry matching name, area and floor, then rebinds the door
    ''' grid. With no match the list is unchanged.
    ''' </summary>
    Private Sub SyncDoorList(ByVal paDoorName As String, ByVal paDoorLocationArea As String, ByVal paDoorLocationFloor As String)
        ' The search runs from the end and stops at the first match, so if a door is listed twice
        ' only the later copy goes.
        For i = myDoorList.Count - 1 To 0 Step -1
            Dim myItem As DoorList = myDoorList(i)

            If paDoorName = myItem.DoorName And paDoorLocationArea = myItem.DoorLocationArea And paDoorLocationFloor = myItem.DoorLocationFloor Then
                myDoorList.RemoveAt(i)
                Exit For
            End If
        Next

        ' Rebinding on each call means one reload rebinds the door grid once per row read.
        grdDoorList.DataSource = Nothing
        grdDoorList.DataSource = myDoorList
        gvDoorList.RefreshData()

        gvDoorList.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Removes at most one granted entry matching name, area and floor, along with its schedule,
    ''' then rebinds the granted grid.
    ''' </summary>
    Private Sub SyncAccessRightList(ByVal paDoorName As String, ByVal paDoorLocationArea As String, ByVal paDoorLocationFloor As String)
        For i = myAccessRightList.Count - 1 To 0 Step -1
            Dim myItem As IndiAccessRightList
            myItem = myAccessRightList(i)

            If paDoorName = myItem.DoorName And paDoorLocationArea = myItem.DoorLocationArea And paDoorLocationFloor = myItem.DoorLocationFloor Then
                myAccessRightList.RemoveAt(i)
                Exit For
            End If
        Next

        ' Only the granted grid is rebound, so door-grid row handles held by the caller stay
        ' valid.
        grdAccessRightList.DataSource = Nothing
        grdAccessRightList.DataSource = myAccessRightList
        gvAccessRightList.RefreshData()

        gvAccessRightList.BestFitColumns()
    End Sub

#End Region

#Region "========== Check the data that is provided with Get values =========="
    ''' <summary>
    ''' Returns True when myAccessRightList already holds the door, area and floor, so the caller
    ''' skips the row. A match with the same schedule is skipped silently; a different schedule also
    ''' shows msg0036 with the listed row and the new one.
    ''' </summary>
    Private Function CheckDuplicatedAccessRightList(ByVal paDoorName As String, ByVal paTimescheduleName As String, ByVal paDoorLocationArea As String, ByVal paDoorLocationFloor As String, ByVal paAccessRightName As String) As Boolean
        Dim i As Integer
        Dim myItem As IndiAccessRightList
        ' Starts as False, so an empty list or no match lets the row be added.
        CheckDuplicatedAccessRightList = False

        ' Only the first match found from the end is compared; the loop stops there.
        For i = myAccessRightList.Count - 1 To 0 Step -1
            myItem = myAccessRightList(i)

            If paDoorName = myItem.DoorName And paDoorLocationArea = myItem.DoorLocationArea And paDoorLocationFloor = myItem.DoorLocationFloor Then
                ' Schedules are compared by display name, so two empty schedules both read as
                ' itm1003 and count as equal.
                If paTimescheduleName = myItem.TimescheduleName Then
                    CheckDuplicatedAccessRightList = True
                    Exit For
                Else
                    ' Example: right R1 lists Door1 with Day and right R2 lists Door1 with Night.
                    ' The message shows "Door1 : Day - R1" and then "Door1 : Night - R2", and the
                    ' Night row is not added.
                    MsgBox(msg0036 & vbCr & vbCr & myItem.DoorName & " : " & myItem.TimescheduleName & " - " & myItem.AccessRightName & vbCr & paDoorName & " : " & paTimescheduleName & " - " & paAccessRightName, MsgBoxStyle.Exclamation, "VantagePoint")
                    CheckDuplicatedAccessRightList = True
                    Exit For
                End If

            End If
        Next
    End Function

#End Region

End Class
