' Localizes the setup form from an XML language file and fills the drop-down lists used by its
' fire door lock group, input-related output group, global antipassback, output setup and output
' group tabs. LoadLanguageXml copies text into control captions and into string fields holding
' grid captions, messages and item labels. The list loaders read those fields, so the language
' load has to run first: two input-device combos start with an entry taken from itm2101 or
' itm2102. Each ...InputEnableDisable helper switches one tab's editing controls and its Save and
' Delete buttons together.
Imports DevExpress.Utils

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports CyteTecon
Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'Language
    'ManagementForm
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        ' The path, DataSet and loop table are set later; the DataSet created here is replaced by
        ' the one returned from XmlHelper.ReadXMLFile.
        Dim strLanguageFilePath As String = ""
        Dim dsLanguage As System.Data.DataSet = New System.Data.DataSet
        Dim dtLanguage As New System.Data.DataTable
        Dim intCount As Integer = 0

        ' strLanguageFile is a name relative to the application's startup folder, joined with "/"
        ' rather than Path.Combine.
        strLanguageFilePath = System.Windows.Forms.Application.StartupPath & "/" & strLanguageFile

        ' Each table in the returned DataSet is matched by name below, and each table's columns
        ' are read as text keys.
        dsLanguage = XmlHelper.ReadXMLFile(strLanguageFilePath)

        ' The wait cursor and BeginUpdate bracket the many caption changes so the layout is not
        ' recalculated after each one; EndUpdate and the default cursor are restored after the
        ' loops.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        LayoutControlGroup.BeginUpdate()
        ' Every row of every table is applied in turn, so if a table has more than one row, each
        ' later row overwrites the values from earlier ones and the last row wins.
        For Each dtLanguage In dsLanguage.Tables
            For Each row As System.Data.DataRow In dtLanguage.Rows
                ' DataRow.Item raises an ArgumentException for a column name the table lacks, so
                ' every key read in a branch must exist in that section of the language file. A
                ' DBNull value turns into an empty string through ToString.
                If dtLanguage.TableName = "ManagementForm" Then
                    'Begin ManagementForm
                    lbSetupTitle.Text = row.Item("lbSetupTitle").ToString.Trim
                    lkExit.Text = row.Item("lkExit").ToString.Trim
                    lkLogout.Text = row.Item("lkLogout").ToString.Trim
                    ' These grid captions go into string fields instead of being assigned to a
                    ' control, and their keys are shared with the grdCol fields further down.
                    grdDoorLock = row.Item("lbDrLock").ToString.Trim
                    grdDoor = row.Item("lbDoorName").ToString.Trim
                    grdReader = row.Item("lbReaderName").ToString.Trim
                    grdArea = row.Item("lbDrLocationArea").ToString.Trim
                    grdFloor = row.Item("lbDrLocationFloor").ToString.Trim

                    tabDoorLockGroupUnlockOnFire.Text = row.Item("tabDoorLockGroupUnlockOnFire").ToString.Trim
                    lblFireGroupCodeList.Text = row.Item("lblFireGroupCodeList").ToString.Trim
                    lblFireGroupCode.Text = row.Item("lblFireGroupCode").ToString.Trim
                    btnFireDoorLockGroupSave.Text = row.Item("btnFireDoorLockGroupSave").ToString.Trim
                    btnFireDoorLockGroupDelete.Text = row.Item("btnFireDoorLockGroupDelete").ToString.Trim
                    lblFireDoorLockGroupName.Text = row.Item("lblFireDoorLockGroupName").ToString.Trim
                    lblFireInputDevice.Text = row.Item("lblFireInputDevice").ToString.Trim
                    grpFireDoorLockList.Text = row.Item("grpFireDoorLockList").ToString.Trim
                    grpFireDoorLockGroupList.Text = row.Item("grpFireDoorLockGroupList").ToString.Trim

                    ' Key names and control names differ here (btDisableFireSystemOperation feeds
                    ' btDisableFireOutputOP), so renaming a control or a key means checking both
                    ' sides.
                    btDisableFireOutputOP.Text = row.Item("btDisableFireSystemOperation").ToString.Trim
                    btEnableFireOutputOP.Text = row.Item("btEnableFireSystemOperation").ToString.Trim

                    tabOutputGroupOnInputEvent.Text = row.Item("tabOutputGroupOnInputEvent").ToString.Trim
                    lblInputRelationGroupCodeList.Text = row.Item("lblInputRelationGroupCodeList").ToString.Trim
                    lblInputRelationGroupCode.Text = row.Item("lblInputRelationGroupCode").ToString.Trim
                    ' The keys say InputDevice while the buttons say InputRelation; the XML key is
                    ' what has to match.
                    btnInputRelationOutputGroupSave.Text = row.Item("btnInputDeviceOutputGroupSave").ToString.Trim
                    btnInputRelationOutputGroupDelete.Text = row.Item("btnInputDeviceOutputGroupDelete").ToString.Trim
                    lblInputRelationOutputGroupName.Text = row.Item("lblInputRelationOutputGroupName").ToString.Trim
                    lblInputRelationInputDevice.Text = row.Item("lblInputRelationInputDevice").ToString.Trim
                    grpInputRelationOutputList.Text = row.Item("grpInputRelationOutputList").ToString.Trim
                    grpInputRelationOutputGroupList.Text = row.Item("grpInputRelationOutputGroupList").ToString.Trim

                    tabGlobalAntipassback.Text = row.Item("tabGlobalAntipassback").ToString.Trim
                    lblGlobalAPBReaderList.Text = row.Item("lblGlobalAPBReaderList").ToString.Trim
                    lblGlobalAPBReader.Text = row.Item("lblGlobalAPBReader").ToString.Trim
                    btGlobalAPBSave.Text = row.Item("btGlobalAPBSave").ToString.Trim
                    btGlobalAPBDelete.Text = row.Item("btGlobalAPBDelete").ToString.Trim
                    grpGlobalAPBReaders.Text = row.Item("grpGlobalAPBReaders").ToString.Trim
                    grpGlobalAPBPermitReaders.Text = row.Item("grpGlobalAPBPermitReaders").ToString.Trim
                    grpGlobalAPBDenyReaders.Text = row.Item("grpGlobalAPBDenyReaders").ToString.Trim

                    tabOutputGroup.Text = row.Item("tabOutputGroup").ToString.Trim
                    tabFuOutputSetUp.Text = row.Item("tabFuOutputSetUp").ToString.Trim
                    lblFuOutputSetUpList.Text = row.Item("lblFuOutputSetUpList").ToString.Trim
                    lblFuOutputSetUpMainController.Text = row.Item("lblFuOutputSetUpMainController").ToString.Trim
                    btnFuOutputSetUpSave.Text = row.Item("btnFuOutputSetUpSave").ToString.Trim
                    btnFuOutputSetUpDelete.Text = row.Item("btnFuOutputSetUpDelete").ToString.Trim
                    lblFuOutputSetUpCode.Text = row.Item("lblFuOutputSetUpCode").ToString.Trim
                    lblFuOutputSetUpName.Text = row.Item("lblFuOutputSetUpName").ToString.Trim
                    grpFuOutputSetUpOutputList.Text = row.Item("grpFuOutputSetUpOutputList").ToString.Trim
                    grpFuLocalOutputSetUpOutputListOfOutputSetUp.Text = row.Item("grpFuLocalOutputSetUpOutputListOfOutputSetUp").ToString.Trim
                    grpFuGlobalOutputSetUpOutputListOfOutputSetUp.Text = row.Item("grpFuGlobalOutputSetUpOutputListOfOutputSetUp").ToString.Trim

                    tabFuOutputGroup.Text = row.Item("tabFuOutputGroup").ToString.Trim
                    lblFuOutputGroupList.Text = row.Item("lblFuOutputGroupList").ToString.Trim
                    lblFuOutputGroupCode.Text = row.Item("lblFuOutputGroupCode").ToString.Trim
                    btnFuOutputGroupSave.Text = row.Item("btnFuOutputGroupSave").ToString.Trim
                    btnFuOutputGroupDelete.Text = row.Item("btnFuOutputGroupDelete").ToString.Trim
                    lblFuOutputGroupName.Text = row.Item("lblFuOutputGroupName").ToString.Trim
                    grpFuOutputSetUpList.Text = row.Item("grpFuOutputSetUpList").ToString.Trim
                    grpFuOutputGroupList.Text = row.Item("grpFuOutputGroupList").ToString.Trim

                    ' These grdCol fields reuse keys already read above, so grdColDoorLock ends up
                    ' with the same text as grdDoorLock, and grdOutputSetUp with the same text as
                    ' the tabFuOutputSetUp tab.
                    grdColOutput = row.Item("tabOutput").ToString.Trim
                    grdColDoorLock = row.Item("lbDrLock").ToString.Trim
                    grdColDoor = row.Item("lbDoorName").ToString.Trim
                    grdColReader = row.Item("lbReaderName").ToString.Trim
                    grdColArea = row.Item("lbDrLocationArea").ToString.Trim
                    grdColFloor = row.Item("lbDrLocationFloor").ToString.Trim
                    grdOutputSetUp = row.Item("tabFuOutputSetUp").ToString.Trim
                ElseIf dtLanguage.TableName = "SetupFormMessage" Then
                    'Message
                    msg0001 = row.Item("msg0001").ToString.Trim
                    msg0002 = row.Item("msg0002").ToString.Trim
                    msg0003 = row.Item("msg0003").ToString.Trim
                    msg0004 = row.Item("msg0004").ToString.Trim
                    msg0006 = row.Item("msg0006").ToString.Trim
                    msg0101 = row.Item("msg0101").ToString.Trim
                    msg0102 = row.Item("msg0102").ToString.Trim
                    msg0103 = row.Item("msg0103").ToString.Trim
                    msg0081 = row.Item("msg0081").ToString.Trim
                    msg0201 = row.Item("msg0201").ToString.Trim
                    msg0202 = row.Item("msg0202").ToString.Trim
                    msg0301 = row.Item("msg0301").ToString.Trim
                    msg0501 = row.Item("msg0501").ToString.Trim
                    msg1801 = row.Item("msg1801").ToString.Trim

                    msg0401 = row.Item("msg0401").ToString.Trim
                    msg0411 = row.Item("msg0411").ToString.Trim

                ElseIf dtLanguage.TableName = "EventOperatingForm" Then
                    'EventOperatingForm
                    grdColOPMode = row.Item("lbCoLocalOPMode").ToString.Trim
                    grdColOPONTime = row.Item("lbCoLocalOPTimeON").ToString.Trim
                    grdColOPOFFTime = row.Item("lbCoLocalOPTimeOFF").ToString.Trim
                    grdColOPCount = row.Item("lbCoLocalOPCount").ToString.Trim
                ElseIf dtLanguage.TableName = "CommonItem" Then
                    'CommonItem
                    cit0000 = row.Item("Disable").ToString.Trim
                    cit0001 = row.Item("Enable").ToString.Trim
                    cit0011 = row.Item("Controller").ToString.Trim
                    cit0012 = row.Item("Door").ToString.Trim
                    cit0013 = row.Item("Reader").ToString.Trim
                    cit0014 = row.Item("Input").ToString.Trim
                    cit0015 = row.Item("Output").ToString.Trim
                    cit0016 = row.Item("ExitButton").ToString.Trim
                    cit0017 = row.Item("DoorContact").ToString.Trim
                    cit0018 = row.Item("DoorLock").ToString.Trim
                    cit0019 = row.Item("AlarmDevice").ToString.Trim
                ElseIf dtLanguage.TableName = "SetupFormItem" Then
                    'SetupFormItem
                    'Information Message
                    itm0001 = row.Item("itm0001").ToString.Trim
                    itm0002 = row.Item("itm0002").ToString.Trim
                    itm0031 = row.Item("itm0031").ToString.Trim
                    itm0032 = row.Item("itm0032").ToString.Trim
                    itm0033 = row.Item("itm0033").ToString.Trim
                    itm0034 = row.Item("itm0034").ToString.Trim
                    itm0035 = row.Item("itm0035").ToString.Trim
                    itm0036 = row.Item("itm0036").ToString.Trim
                    itm0037 = row.Item("itm0037").ToString.Trim
                    itm0038 = row.Item("itm0038").ToString.Trim
                    itm0051 = row.Item("itm0051").ToString.Trim
                    itm0052 = row.Item("itm0052").ToString.Trim
                    itm0053 = row.Item("itm0053").ToString.Trim
                    itm0061 = row.Item("itm0061").ToString.Trim
                    itm0062 = row.Item("itm0062").ToString.Trim
                    itm0063 = row.Item("itm0063").ToString.Trim
                    itm0064 = row.Item("itm0064").ToString.Trim
                    itm0065 = row.Item("itm0065").ToString.Trim
                    itm0066 = row.Item("itm0066").ToString.Trim
                    itm0067 = row.Item("itm0067").ToString.Trim
                    itm0068 = row.Item("itm0068").ToString.Trim
                    itm0069 = row.Item("itm0069").ToString.Trim
                    itm0070 = row.Item("itm0070").ToString.Trim
                    itm1001 = row.Item("itm1001").ToString.Trim
                    itm1002 = row.Item("itm1002").ToString.Trim
                    itm1003 = row.Item("itm1003").ToString.Trim
                    itm1004 = row.Item("itm1004").ToString.Trim
                    itm1005 = row.Item("itm1005").ToString.Trim
                    itm1101 = row.Item("itm1101").ToString.Trim
                    itm1102 = row.Item("itm1102").ToString.Trim
                    itm1103 = row.Item("itm1103").ToString.Trim
                    itm1201 = row.Item("itm1201").ToString.Trim
                    itm1202 = row.Item("itm1202").ToString.Trim
                    'Information Tab
                    itm1150 = row.Item("itm1150").ToString.Trim
                    itm1151 = row.Item("itm1151").ToString.Trim
                    itm1152 = row.Item("itm1152").ToString.Trim
                    itm1153 = row.Item("itm1153").ToString.Trim
                    itm1154 = row.Item("itm1154").ToString.Trim
                    itm1155 = row.Item("itm1155").ToString.Trim
                    itm1156 = row.Item("itm1156").ToString.Trim
                    itm1157 = row.Item("itm1157").ToString.Trim
                    itm1158 = row.Item("itm1158").ToString.Trim
                    itm1159 = row.Item("itm1159").ToString.Trim
                    itm1160 = row.Item("itm1160").ToString.Trim
                    itm1161 = row.Item("itm1161").ToString.Trim
                    itm1162 = row.Item("itm1162").ToString.Trim
                    itm2101 = row.Item("itm2101").ToString.Trim
                    itm2102 = row.Item("itm2102").ToString.Trim
                    itm2151 = row.Item("itm2151").ToString.Trim
                    itm2152 = row.Item("itm2152").ToString.Trim
                ElseIf dtLanguage.TableName = "BasicInformationFormMessage" Then
                    ' msg0601 is filled from the msg0004 column of a different table, so it can
                    ' differ from msg0004 read from SetupFormMessage.
                    msg0601 = row.Item("msg0004").ToString.Trim
                ElseIf dtLanguage.TableName = "commonMessage" Then
                    ' Table names are compared with =, which is case-sensitive under the default
                    ' Option Compare Binary, so this section must be named commonMessage with a
                    ' lower-case c. A table whose name matches no branch is skipped.
                    msgUserPermissionDeny = row.Item("msgUserPermissionDeny").ToString.Trim
                    msg0901 = row.Item("msg0901").ToString.Trim
                    msg0902 = row.Item("msg0902").ToString.Trim
                    msg0903 = row.Item("msg0903").ToString.Trim
                    msg0904 = row.Item("msg0904").ToString.Trim
                    msg0905 = row.Item("msg0905").ToString.Trim
                End If
            Next row
        Next
        LayoutControlGroup.EndUpdate()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

#Region "Load control data list"

    ''' <summary>
    ''' Fills each tab's combos and then calls the matching Set...List routine for that tab, in tab
    ''' order. The output group tab has only its combo loader here.
    ''' </summary>
    Private Sub LoadAllItemList()
        LoadFireDoorLockGroupItemList()
        SetDoorLockListOfFireDoorGroup()
        LoadInputRelationOutputGroupItemList()
        SetOutputListOfInputRelationOutputGroup()
        LoadGlobalAntipassbackItemList()
        SetReaderListOfGlobalAntipassbackGroup()
        LoadOutputSetupItemList()
        SetOutputListOfOutputSetup()
        LoadOutputGroupItemList()

    End Sub

#End Region

#Region "Door lock unlock on fire"

    ''' <summary>
    ''' Fills the fire group code combo and the fire input device combo. Running it again clears
    ''' both lists first, so items are not duplicated.
    ''' </summary>
    Private Sub LoadFireDoorLockGroupItemList()
        Dim strSQL As String
        Dim reader As OleDb.OleDbDataReader
        Dim intValue As Integer

        cmbFireGroupCode.Properties.Items.Clear()
        ' Codes 1 to 255 are added as Integer items, not strings, so the selected item is an
        ' Integer.
        For intValue = 1 To 255
            cmbFireGroupCode.Properties.Items.Add(intValue)
        Next

        cmbFireInputDevice.Properties.Items.Clear()
        ' The localized itm2101 entry goes in before any database rows, so index 0 exists even
        ' when the query returns nothing or the reader is Nothing.
        cmbFireInputDevice.Properties.Items.Add(itm2101)

        ' Only inputs of type zenmelinInputType.EverydayCard are listed. The value is inserted
        ' into a quoted N'' literal, and inputs whose InputEnable is NULL count as enabled. Only a
        ' value of '0' excludes one.
        strSQL = "SELECT InputName FROM System_Device_Input WHERE InputType = N'" & zenmelinInputType.EverydayCard & "' " & _
                 " AND (InputEnable <> '0' OR InputEnable IS NULL) ORDER BY InputName"
        ' DatabaseHelper.cmdExcuteReader can hand back Nothing, which is checked; names are
        ' trimmed before they are added.
        reader = DatabaseHelper.cmdExcuteReader(strSQL)
        If Not reader Is Nothing Then
            Do While reader.Read
                cmbFireInputDevice.Properties.Items.Add(Trim(reader.Item("InputName").ToString))
            Loop
            reader.Close()
        End If

        ' Selects the localized first entry rather than any device.
        cmbFireInputDevice.SelectedIndex = 0
    End Sub

#End Region


#Region "Output group on input event"


    ''' <summary>
    ''' Same pattern as the fire group loader, with codes 1 to 255 and itm2102 as the first device
    ''' entry. Here the inputs are not filtered by InputType, so every enabled input is offered.
    ''' </summary>
    Private Sub LoadInputRelationOutputGroupItemList()
        Dim strSQL As String
        Dim reader As OleDb.OleDbDataReader
        Dim intValue As Integer

        cmbInputRelationOutputGroupCode.Properties.Items.Clear()
        For intValue = 1 To 255
            cmbInputRelationOutputGroupCode.Properties.Items.Add(intValue)
        Next

        cmbInputRelationOutputGroupInputDevice.Properties.Items.Clear()
        cmbInputRelationOutputGroupInputDevice.Properties.Items.Add(itm2102)

        ' An InputEnable value of NULL counts as enabled, the same as in the fire input query.
        strSQL = "SELECT InputName FROM System_Device_Input WHERE (InputEnable <> '0' OR InputEnable IS NULL) ORDER BY InputName"
        reader = DatabaseHelper.cmdExcuteReader(strSQL)
        If Not reader Is Nothing Then
            Do While reader.Read
                cmbInputRelationOutputGroupInputDevice.Properties.Items.Add(Trim(reader.Item("InputName").ToString))
            Loop
            reader.Close()
        End If

        cmbInputRelationOutputGroupInputDevice.SelectedIndex = 0
    End Sub

#End Region

#Region "Global antipassback"


    ''' <summary>
    ''' Lists reader names for global antipassback: readers used as a door's entry or exit reader,
    ''' on an enabled door, whose function row has ReaderAntipassbackEnable = '1'.
    ''' </summary>
    Private Sub LoadGlobalAntipassbackItemList()
        Dim reader As OleDb.OleDbDataReader
        Dim strSql As String = ""

        cbeFuGAPBReader.Properties.Items.Clear()

        ' The first SELECT joins readers through DoorEntryReader and the second through
        ' DoorExitReader. Both match on SystemWorkID and DeviceID as well as ReaderID, so a reader
        ' is only paired with a door on the same controller.
        strSql = "                  SELECT System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, "
        strSql = strSql & "                 System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader_Function.ReaderAntipassbackEnable"
        strSql = strSql & " FROM System_Device_Door INNER JOIN"
        strSql = strSql & "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        strSql = strSql & "             System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID INNER JOIN"
        strSql = strSql & "             System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND "
        strSql = strSql & "             System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID And System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"
        strSql = strSql & " WHERE (System_Device_Door.DoorEnable <> N'0' OR System_Device_Door.DoorEnable IS NULL) AND (System_Device_Reader_Function.ReaderAntipassbackEnable = N'1')"

        ' UNION drops only rows identical in every selected column. Two readers on different
        ' devices that share a ReaderName therefore stay as separate rows, and the combo then
        ' shows that name twice.
        strSql = strSql & " UNION"

        strSql = strSql & " SELECT  System_Device_Door.SystemWorkID, System_Device_Door.DeviceID, System_Device_Door.DoorID, System_Device_Reader.ReaderID, System_Device_Door.DoorName, "
        strSql = strSql & "                 System_Device_Reader.ReaderName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader_Function.ReaderAntipassbackEnable"
        strSql = strSql & " FROM System_Device_Door INNER JOIN"
        strSql = strSql & "             System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
        strSql = strSql & "             System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID INNER JOIN"
        strSql = strSql & "             System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND "
        strSql = strSql & "             System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID And System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"
        strSql = strSql & " WHERE (System_Device_Door.DoorEnable <> N'0' OR System_Device_Door.DoorEnable IS NULL) AND (System_Device_Reader_Function.ReaderAntipassbackEnable = N'1')"
        ' ORDER BY applies to the combined UNION result and refers to the column name ReaderName.
        strSql = strSql & " ORDER BY"
        strSql = strSql & "     ReaderName"

        reader = DatabaseHelper.cmdExcuteReader(strSql)
        If Not reader Is Nothing Then
            Do While reader.Read
                ' Only the name is kept in the combo; unlike the other loaders, no blank or
                ' localized first entry is added and no index is selected.
                cbeFuGAPBReader.Properties.Items.Add(Trim(reader.Item("ReaderName").ToString()))
            Loop
            reader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the global arm/disarm group combo with group names sorted by name. The text is cleared
    ''' before and after loading, so no group is shown as chosen afterwards.
    ''' </summary>
    Private Sub LoadGADATabItemList()
        Dim reader As OleDb.OleDbDataReader
        Dim intIndex As Integer = 0
        Dim strSQL As String = ""

        cbeFuGADAGroup.Properties.Items.Clear()
        cbeFuGADAGroup.Text = ""

        strSQL = "SELECT * FROM System_Device_Global_ArmDisarm_Group"
        strSQL = strSQL & " ORDER BY GlobalArmDisarmGroupName"

        reader = DatabaseHelper.cmdExcuteReader(strSQL)
        If Not reader Is Nothing Then
            Do While reader.Read
                cbeFuGADAGroup.Properties.Items.Add(Trim(reader.Item("GlobalArmDisarmGroupName").ToString))
            Loop
            reader.Close()
        End If
        cbeFuGADAGroup.Text = ""

    End Sub
#End Region

#Region "Output set up"

    ''' <summary>
    ''' Fills the controller combo and the output setup code combo.
    ''' </summary>
    Private Sub LoadOutputSetupItemList()
        Dim reader As OleDb.OleDbDataReader
        Dim intIndex As Integer

        cmbFuOutputSetUpController.Properties.Items.Clear()
        ' A blank first entry lets index 0 mean that no controller is chosen, and it is selected
        ' after loading.
        cmbFuOutputSetUpController.Properties.Items.Add("")
        reader = DatabaseHelper.cmdExcuteReader("SELECT DeviceName FROM System_Device ORDER BY DeviceName")
        If Not reader Is Nothing Then
            Do While reader.Read
                cmbFuOutputSetUpController.Properties.Items.Add(Trim(reader.Item("DeviceName").ToString))
            Loop
            reader.Close()
        End If
        cmbFuOutputSetUpController.SelectedIndex = 0

        cmbFuOutputSetUpCode.Properties.Items.Clear()
        ' Output setup codes run from 1 to 50, a narrower range than the 1 to 255 used by the
        ' group code combos.
        For intIndex = 1 To 50
            cmbFuOutputSetUpCode.Properties.Items.Add(intIndex)
        Next

    End Sub

#End Region

#Region "Output group"

    ''' <summary>
    ''' Output group codes 1 to 255 are added as Integer items after clearing, so repeated calls do
    ''' not duplicate them.
    ''' </summary>
    Private Sub LoadOutputGroupItemList()
        Dim intValue As Integer

        cmbFuOutputGroupCode.Properties.Items.Clear()

        For intValue = 1 To 255
            cmbFuOutputGroupCode.Properties.Items.Add(intValue)
        Next

    End Sub

#End Region

#Region "Input enable-disable"

    ''' <summary>
    ''' Passing False locks the fire door lock group editor: the name, code, both door lock grids,
    ''' the add/remove buttons, Save and Delete. The fire input device combo is not changed.
    ''' </summary>
    Private Sub FireDoorLockGroupInputEnableDisable(ByVal blnEnable As Boolean)
        txtFireDoorLockGroupName.Enabled = blnEnable
        cmbFireGroupCode.Enabled = blnEnable
        grdFuDoorLockListOfFireDoorGroup.Enabled = blnEnable
        grdFuDoorLockListInFireDoorGroupSetting.Enabled = blnEnable
        btFireDoorLockAdd.Enabled = blnEnable
        btFireDoorLockRemove.Enabled = blnEnable
        btnFireDoorLockGroupSave.Enabled = blnEnable
        btnFireDoorLockGroupDelete.Enabled = blnEnable
    End Sub

    ''' <summary>
    ''' Toggles the input-related output group editor the same way: name, code, both output grids,
    ''' add/remove, Save and Delete. The input device combo is not changed.
    ''' </summary>
    Private Sub InputRelationOutputGroupInputEnableDisable(ByVal blnEnable As Boolean)
        txtInputRelationOutputGroupName.Enabled = blnEnable
        cmbInputRelationOutputGroupCode.Enabled = blnEnable
        grdFuInputRelationOutputListOfOutputGroup.Enabled = blnEnable
        grdFuInputRelationOutputList.Enabled = blnEnable
        btInputRelationOutputAdd.Enabled = blnEnable
        btInputRelationOutputRemove.Enabled = blnEnable
        btnInputRelationOutputGroupSave.Enabled = blnEnable
        btnInputRelationOutputGroupDelete.Enabled = blnEnable
    End Sub

    ''' <summary>
    ''' Toggles the global antipassback editor: the reader combo, the reader, permit and deny grids,
    ''' both pairs of add/remove buttons, and Save and Delete.
    ''' </summary>
    Private Sub GlobalAntipassbackInputEnableDisable(ByVal blnEnable As Boolean)
        cbeFuGAPBReader.Enabled = blnEnable
        grdFuGAPBReaders.Enabled = blnEnable
        grdFuGAPBPermitReaders.Enabled = blnEnable
        grdFuGAPBDenyReaders.Enabled = blnEnable
        btFuGAPBPermitReaderAdd.Enabled = blnEnable
        btFuGAPBPermitReaderRemove.Enabled = blnEnable
        btFuGAPBDenyReaderAdd.Enabled = blnEnable
        btFuGAPBDenyReaderRemove.Enabled = blnEnable
        btGlobalAPBSave.Enabled = blnEnable
        btGlobalAPBDelete.Enabled = blnEnable
    End Sub

    ''' <summary>
    ''' Toggles the output setup editor. cmbFuOutputSetUpCode is not among the controls switched, so
    ''' the code combo stays usable either way.
    ''' </summary>
    Private Sub OutputSetUpInputEnableDisable(ByVal blnEnable As Boolean)
        txtFuOutputSetUpName.Enabled = blnEnable
        cmbFuOutputSetUpController.Enabled = blnEnable
        grdFuOutputSetUpOutputList.Enabled = blnEnable
        grdFuOutputSetUpOutputListOfOutputSetUpGlobal.Enabled = blnEnable
        btnFuOutputSetUpSave.Enabled = blnEnable
        btnFuOutputSetUpDelete.Enabled = blnEnable
    End Sub

    ''' <summary>
    ''' Toggles the output group editor: the code and name inputs, three grids, Save and Delete.
    ''' </summary>
    Private Sub OutputGroupInputEnableDisable(ByVal blnEnable As Boolean)
        cmbFuOutputGroupCode.Enabled = blnEnable
        txtFuOutputGroupName.Enabled = blnEnable
        grdFuOutputGroupReaderList.Enabled = blnEnable
        grdFuOutputGroupOutputSetUpList.Enabled = blnEnable
        grdFuOutputGroupList.Enabled = blnEnable
        btnFuOutputGroupSave.Enabled = blnEnable
        btnFuOutputGroupDelete.Enabled = blnEnable
    End Sub

#End Region

End Class
