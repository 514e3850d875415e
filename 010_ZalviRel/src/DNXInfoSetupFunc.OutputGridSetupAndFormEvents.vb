' Sets up the DevExpress grids on the output setup and output group pages, runs the form's load
' sequence, and handles exit, logout and tree-node selection. The load handler calls the grid
' setup methods after the language is loaded and before the tree lists are filled, all inside one
' suspended layout update. Grid columns are addressed by position, so each view must already hold
' enough columns from the designer. Each tree selection handler splits the selected node's full
' path and fills a combo box from one part of it, only when the path splits into the expected
' number of parts.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base.ColumnFilterButton
Imports ZenneVio
Imports CyteTecon

Partial Public Class DNXInfoSetupFunc
    Inherits XtraForm


#Region "Fire Door Lock Group Function"


#End Region

#Region "Input Relation Output Group Function"
    'Global Anti passback


#Region "Output Set Up Function"


#End Region
#Region "Output Group Function"


#End Region

#Region "Item SelectedValue Changed Function"

#End Region


#End Region

#Region "Take Reader Info From Reader(s) Function"

#End Region
#Region "SetUp Output Group And Output SetUp Info From Reader To Layout Fields Function"


#End Region
#Region "Get Reader(s) Info Function"

#End Region


    ''' <summary>
    ''' Configures three grids: a read-only list of outputs, plus local and global setup grids that
    ''' can be edited through dropdown combos. Columns are addressed by index, so the first view
    ''' needs at least 3 columns and the other two need at least 7. Each view's FieldNames must be
    ''' set before its Columns("OutputMode") style lookups further down, because those lookups find
    ''' columns by FieldName.
    ''' </summary>
    Private Sub SetOutputSetUpGridInitialize()
        'Grid OutputSetUp
        With gvFuOutputSetUpOutputList
            ' The whole row is focused and selected rather than a single cell, and Ctrl/Shift can
            ' select several rows; editing is off, so this list is for display and selection only.
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False
            ' These FieldNames bind the columns to the properties or data columns of the same
            ' names in whatever source the grid is given later.
            gvFuOutputSetUpOutputList.Columns(0).FieldName = "OutputName"
            gvFuOutputSetUpOutputList.Columns(1).FieldName = "OutputLocationArea"
            gvFuOutputSetUpOutputList.Columns(2).FieldName = "OutputLocationFloor"

            gvFuOutputSetUpOutputList.Columns(0).Caption = grdColOutput
            gvFuOutputSetUpOutputList.Columns(1).Caption = grdColArea
            gvFuOutputSetUpOutputList.Columns(2).Caption = grdColFloor
        End With
        'Grid Output SetUp Local
        With gvFuOutputSetUpOutputListOfOutputSetUpLocal
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            ' Unlike the plain output list, this grid is editable so the four combo columns below
            ' can change the mode and timing values in place.
            .OptionsBehavior.Editable = True
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(0).FieldName = "OutputName"
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(1).FieldName = "OutputLocationArea"
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(2).FieldName = "OutputLocationFloor"
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(3).FieldName = "OutputMode"
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(4).FieldName = "OutputONTime"
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(5).FieldName = "OutputOFFTime"
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(6).FieldName = "OutputOperationCount"

            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(0).Caption = grdColOutput
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(1).Caption = grdColArea
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(2).Caption = grdColFloor
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(3).Caption = grdColOPMode
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(4).Caption = grdColOPONTime
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(5).Caption = grdColOPOFFTime
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(6).Caption = grdColOPCount

            'Output Combos
            riOSLOutputMode.Items.Clear()
            ' The combos are cleared before being filled, so running this setup more than once
            ' does not duplicate the dropdown entries.
            riOSLOutputONTime.Items.Clear()
            riOSLOutputOFFTime.Items.Clear()
            riOSLOutputOperationCount.Items.Clear()

            'Fill Data
            Dim i As Integer

            riOSLOutputMode.Items.Add(itm0061)
            riOSLOutputMode.Items.Add(itm0062)
            riOSLOutputMode.Items.Add(itm0063)
            riOSLOutputMode.Items.Add(itm0064)
            riOSLOutputMode.Items.Add(itm0065)
            riOSLOutputMode.Items.Add(itm0066)
            riOSLOutputMode.Items.Add(itm0067)
            riOSLOutputMode.Items.Add(itm0068)
            riOSLOutputMode.Items.Add(itm0069)
            riOSLOutputMode.Items.Add(itm0070)

            ' The bounds are inclusive, so this adds 601 entries per combo: index 0 is "0" &
            ' itm1002 and index 600 is "600" & itm1002. The single itm1005 entry added after the
            ' loop therefore ends up at index 601, the last position in each list.
            For i = 0 To 600
                riOSLOutputONTime.Items.Add(i & itm1002)
                riOSLOutputOFFTime.Items.Add(i & itm1002)
                riOSLOutputOperationCount.Items.Add(i & itm1004)
            Next
            riOSLOutputONTime.Items.Add(itm1005)
            riOSLOutputOFFTime.Items.Add(itm1005)
            riOSLOutputOperationCount.Items.Add(itm1005)

            'Combo Style To OS Local Grid
            riOSLOutputMode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' HideTextEditor removes the typing box, so the user can only choose one of the listed
            ' entries and cannot enter a free value.
            riOSLOutputONTime.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            riOSLOutputOFFTime.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            riOSLOutputOperationCount.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

            'Default Drop-list rows
            riOSLOutputMode.DropDownRows = 12
            ' Twelve rows are visible when a list drops down; the ON/OFF time and count lists hold
            ' 602 entries, so the user scrolls through them.
            riOSLOutputONTime.DropDownRows = 12
            riOSLOutputOFFTime.DropDownRows = 12
            riOSLOutputOperationCount.DropDownRows = 12

            'Add To RespositoryItems Container
            grdFuOutputSetUpOutputListOfOutputSetUpLocal.RepositoryItems.Add(riOSLOutputMode)
            ' The repository items are registered with the grid control that owns this view before
            ' being set as ColumnEdit below.
            grdFuOutputSetUpOutputListOfOutputSetUpLocal.RepositoryItems.Add(riOSLOutputONTime)
            grdFuOutputSetUpOutputListOfOutputSetUpLocal.RepositoryItems.Add(riOSLOutputOFFTime)
            grdFuOutputSetUpOutputListOfOutputSetUpLocal.RepositoryItems.Add(riOSLOutputOperationCount)

            'Combobox Column setup
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns("OutputMode").ColumnEdit = riOSLOutputMode
            ' The lookup uses the FieldName set above, not the caption, so renaming a FieldName
            ' without changing this string would fail to find the column.
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns("OutputONTime").ColumnEdit = riOSLOutputONTime
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns("OutputOFFTime").ColumnEdit = riOSLOutputOFFTime
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns("OutputOperationCount").ColumnEdit = riOSLOutputOperationCount


        End With
        'Grid Output SetUp Global 
        With gvFuOutputSetUpOutputListOfOutputSetUpGlobal
            ' Same setup as the local grid, using a separate set of repository items owned by the
            ' global grid control, so the two grids never share editor instances.
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = True
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            ' Column order and FieldNames match the local grid exactly, so one data layout can be
            ' bound to either grid.
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0).FieldName = "OutputName"
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(1).FieldName = "OutputLocationArea"
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(2).FieldName = "OutputLocationFloor"
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(3).FieldName = "OutputMode"
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(4).FieldName = "OutputONTime"
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(5).FieldName = "OutputOFFTime"
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(6).FieldName = "OutputOperationCount"

            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0).Caption = grdColOutput
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(1).Caption = grdColArea
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(2).Caption = grdColFloor
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(3).Caption = grdColOPMode
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(4).Caption = grdColOPONTime
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(5).Caption = grdColOPOFFTime
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(6).Caption = grdColOPCount

            'Output Combos
            riOSGOutputMode.Items.Clear()
            riOSGOutputONTime.Items.Clear()
            riOSGOutputOFFTime.Items.Clear()
            riOSGOutputOperationCount.Items.Clear()

            'Fill Data
            Dim i As Integer

            ' The local block's `i` belongs to that With block, so this block declares its own;
            ' both lists get the same ten mode entries in the same order.
            riOSGOutputMode.Items.Add(itm0061)
            riOSGOutputMode.Items.Add(itm0062)
            riOSGOutputMode.Items.Add(itm0063)
            riOSGOutputMode.Items.Add(itm0064)
            riOSGOutputMode.Items.Add(itm0065)
            riOSGOutputMode.Items.Add(itm0066)
            riOSGOutputMode.Items.Add(itm0067)
            riOSGOutputMode.Items.Add(itm0068)
            riOSGOutputMode.Items.Add(itm0069)
            riOSGOutputMode.Items.Add(itm0070)

            ' Same result as the local grid: 601 numbered entries, then itm1005 at index 601.
            For i = 0 To 600
                riOSGOutputONTime.Items.Add(i & itm1002)
                riOSGOutputOFFTime.Items.Add(i & itm1002)
                riOSGOutputOperationCount.Items.Add(i & itm1004)
            Next
            riOSGOutputONTime.Items.Add(itm1005)
            riOSGOutputOFFTime.Items.Add(itm1005)
            riOSGOutputOperationCount.Items.Add(itm1005)

            'Combo Style To OS Global Grid
            riOSGOutputMode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            riOSGOutputONTime.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            riOSGOutputOFFTime.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            riOSGOutputOperationCount.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

            'Default Drop-list rows
            riOSGOutputMode.DropDownRows = 12
            riOSGOutputONTime.DropDownRows = 12
            riOSGOutputOFFTime.DropDownRows = 12
            riOSGOutputOperationCount.DropDownRows = 12

            'Add To RespositoryItems Container
            grdFuOutputSetUpOutputListOfOutputSetUpGlobal.RepositoryItems.Add(riOSGOutputMode)
            grdFuOutputSetUpOutputListOfOutputSetUpGlobal.RepositoryItems.Add(riOSGOutputONTime)
            grdFuOutputSetUpOutputListOfOutputSetUpGlobal.RepositoryItems.Add(riOSGOutputOFFTime)
            grdFuOutputSetUpOutputListOfOutputSetUpGlobal.RepositoryItems.Add(riOSGOutputOperationCount)

            'Combobox Column setup
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns("OutputMode").ColumnEdit = riOSGOutputMode
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns("OutputONTime").ColumnEdit = riOSGOutputONTime
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns("OutputOFFTime").ColumnEdit = riOSGOutputOFFTime
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns("OutputOperationCount").ColumnEdit = riOSGOutputOperationCount
        End With
    End Sub

    ''' <summary>
    ''' Configures three read-only, multi-select grids: the reader list, the output setup list and
    ''' the output group list. In each one the ID columns stay bound but are hidden, so code can
    ''' still read them from a row while the user sees only the name and location columns.
    ''' </summary>
    Private Sub SetOutputGroupGridInitialize()
        With gvFuOutputGroupReaderList
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            ' The first six FieldNames are reused as columns 0 to 5 of the output group grid
            ' below.
            .Columns(0).FieldName = "SystemWorkID"
            .Columns(1).FieldName = "DeviceID"
            .Columns(2).FieldName = "ReaderID"
            .Columns(3).FieldName = "ReaderName"
            .Columns(4).FieldName = "LocationArea"
            .Columns(5).FieldName = "LocationFloor"

            .Columns(0).Caption = "SystemWorkID"
            .Columns(1).Caption = "DeviceID"
            .Columns(2).Caption = "ReaderID"
            .Columns(3).Caption = grdColReader
            .Columns(4).Caption = grdColArea
            .Columns(5).Caption = grdColFloor

            ' The first three columns are hidden and their captions stay as the raw field names.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False

        End With
        'Grid Output SetUp
        With gvFuOutputGroupOutputSetUpList
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False


            ' These four FieldNames match columns 6 to 9 of the output group grid.
            .Columns(0).FieldName = "SystemWorkID"
            .Columns(1).FieldName = "DeviceID"
            .Columns(2).FieldName = "OutputGroupSetUpID"
            .Columns(3).FieldName = "OutputGroupSetUpName"

            .Columns(0).Caption = "SystemWorkID"
            .Columns(1).Caption = "DeviceID"
            .Columns(2).Caption = "OutputGroupSetUpID"
            .Columns(3).Caption = grdOutputSetUp

            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False

        End With
        'Grid Output Group
        With gvFuOutputGroupList
            ' Each row here is a reader (columns 0 to 5) paired with an output setup (columns 6 to
            ' 9), matching the column layouts of the two grids above.
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False


            .Columns(0).FieldName = "SystemWorkID"
            .Columns(1).FieldName = "DeviceID"
            .Columns(2).FieldName = "ReaderID"
            .Columns(3).FieldName = "ReaderName"
            .Columns(4).FieldName = "LocationArea"
            .Columns(5).FieldName = "LocationFloor"
            ' Columns 6 and 7 repeat the FieldNames of columns 0 and 1, so both pairs bind to the
            ' same SystemWorkID and DeviceID values of a row.
            .Columns(6).FieldName = "SystemWorkID"
            .Columns(7).FieldName = "DeviceID"
            .Columns(8).FieldName = "OutputGroupSetUpID"
            .Columns(9).FieldName = "OutputGroupSetUpName"

            .Columns(0).Caption = "SystemWorkID"
            .Columns(1).Caption = "DeviceID"
            .Columns(2).Caption = "ReaderID"
            .Columns(3).Caption = grdColReader
            .Columns(4).Caption = grdColArea
            .Columns(5).Caption = grdColFloor
            .Columns(6).Caption = "SystemWorkID"
            .Columns(7).Caption = "DeviceID"
            .Columns(8).Caption = "OutputGroupSetUpID"
            .Columns(9).Caption = grdOutputSetUp

            ' Only columns 3, 4, 5 and 9 stay visible: reader name, area, floor and output setup
            ' name.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False


        End With
    End Sub

    ''' <summary>
    ''' Load order matters: the language is loaded before any setup method reads the caption and
    ''' item variables, the grids get their columns before the enable/disable calls and tree loads,
    ''' and all of it runs while a wait dialog is showing.
    ''' </summary>
    Private Sub ZENMELINInfoSetupFunc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The DevExpress bonus skins are registered here so they are available to the form and its
        ' controls.
        DevExpress.UserSkins.BonusSkins.Register()

        Me.Text = "Device Information Management :: VantagePoint"

        'Apply Language
        LoadLanguageXml(Common.gLanguage)
        'End Apply Language
        Using splash As New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))

            ' Layout changes are held until EndUpdate below, so the many control changes in
            ' between are applied together instead of redrawing one at a time.
            LayoutControlGroup.BeginUpdate()

            'Load All item information 
            LoadAllItemList()

            ' Each initializer fills in FieldNames and editors for the grids on its own page; the
            ' later loads expect those columns to exist.
            SetFireDoorLockGroupGridInitialize()
            SetInputRelationOutputGroupGridInitialize()
            SetGlobalAntipassbackGridInitialize()
            SetOutputSetUpGridInitialize()
            SetOutputGroupGridInitialize()

            'Disable for Add new some item
            FireDoorLockGroupInputEnableDisable(True)
            InputRelationOutputGroupInputEnableDisable(True)
            GlobalAntipassbackInputEnableDisable(True)
            OutputSetUpInputEnableDisable(True)
            OutputGroupInputEnableDisable(True)

            'Load Fire Door Lock Group Tree List
            LoadFireDoorLockGroupTreeList()
            'Load Input Relation Ouput Group Tree List
            LoadInputRelationOutputGroupTreeList()
            'Load Global Antipassback Tree List
            LoadGlobalAntipassbackTreeList()
            'Load Output SetUp Tree List
            LoadOutputSetUpTreeList()
            'Load Output Group Tree List
            LoadOutputGroupTreeList()

            ' Resumes layout before the Using block disposes the wait dialog, so the form is fully
            ' laid out when the dialog closes.
            LayoutControlGroup.EndUpdate()
        End Using
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is wired to an event somewhere else; its only
    ''' action is to call Close.
    ''' </summary>
    Private Sub ZENMELINInfoSetupFunc_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Me.Close()
    End Sub
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' After confirmation, a login dialog is shown modally and the logged-in ID is then checked for
    ''' permission "1" (CStr(1)). If that check fails, the database is disconnected and End stops
    ''' the whole process at once, skipping any further form close handling.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkLogout.Click
        If MsgBox(msg0002, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint") = MsgBoxResult.Yes Then
            Using loginForm As New Login
                loginForm.ShowDialog(Me)
            End Using
            If Not CheckUserAccountPermissioin(gLoginID, CStr(1)) Then
                DisconnectDatabase()
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' FullPath joins the texts of the selected node and its ancestors; splitting on ':' gives
    ''' parts from the colons inside node texts as well. Only a path that splits into exactly 5
    ''' parts counts as a group node: for "F1 : a : b : c : d", strArr(0).Trim gives "F1", which
    ''' goes into the combo before the grid is refreshed. Any other count is ignored.
    ''' </summary>
    Private Sub tvwFuFireDoorLockGroupList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFuFireDoorLockGroupList.AfterSelect
        Dim hh As String

        hh = tvwFuFireDoorLockGroupList.SelectedNode.FullPath.ToString()


        Dim strArr() As String
        strArr = hh.Split(New Char() {":"c})
        Dim cnt As Integer
        cnt = strArr.Count
        If cnt = 5 Then
            Dim fireCode As String
            fireCode = strArr(0).ToString.Trim
            Me.cmbFireGroupCode.Text = fireCode

            ' Called after the combo text is set, so the grid display runs once the selected code
            ' is in the combo.
            DisplayFireDoorGroupInGrid()

        End If
    End Sub

    ''' <summary>
    ''' Same parsing rule as the fire door lock tree: a 5-part colon split puts the trimmed first
    ''' part into the group code combo, then the grid is refreshed; any other part count does
    ''' nothing.
    ''' </summary>
    Private Sub tvwFuInputRelationOutputGroupList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFuInputRelationOutputGroupList.AfterSelect
        Dim hh As String

        hh = tvwFuInputRelationOutputGroupList.SelectedNode.FullPath.ToString()


        Dim strArr() As String
        strArr = hh.Split(New Char() {":"c})
        Dim cnt As Integer
        cnt = strArr.Count
        If cnt = 5 Then
            Dim inputRelaCode As String
            inputRelaCode = strArr(0).ToString.Trim
            Me.cmbInputRelationOutputGroupCode.Text = inputRelaCode

            DisplayInputRelationOutputGroupInGrid()

        End If
    End Sub

    ''' <summary>
    ''' Only a path that splits into 7 colon-separated parts is accepted; the third part (index 2),
    ''' trimmed, is taken as the reader name and put into the combo. Unlike the two handlers above,
    ''' nothing else is refreshed here.
    ''' </summary>
    Private Sub tvwFuGAPBReaderList_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFuGAPBReaderList.AfterSelect
        Dim hh As String

        hh = tvwFuGAPBReaderList.SelectedNode.FullPath.ToString()


        Dim strArr() As String
        strArr = hh.Split(New Char() {":"c})
        Dim cnt As Integer
        cnt = strArr.Count
        If cnt = 7 Then
            Dim readerName As String
            readerName = strArr(2).ToString.Trim
            Me.cbeFuGAPBReader.Text = readerName


        End If
    End Sub

    ''' <summary>
    ''' Splits on a backslash instead of a colon. With the TreeView's default PathSeparator, a
    ''' single part means the selected node has no parent, so only top-level nodes fill the group
    ''' combo.
    ''' </summary>
    Private Sub tvwFuGADAReaderList_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFuGADAReaderList.AfterSelect
        Dim hh As String

        hh = tvwFuGADAReaderList.SelectedNode.FullPath.ToString()


        Dim strArr() As String
        strArr = hh.Split(New Char() {"\"c})
        Dim cnt As Integer
        cnt = strArr.Count
        If cnt = 1 Then
            Dim readerName As String
            readerName = strArr(0).ToString.Trim
            Me.cbeFuGADAGroup.Text = readerName

            ' After setting the text, the combo's SelectedValueChanged handler is called directly
            ' with this event's sender and args, so the group-change logic runs as part of this
            ' tree selection.
            cbeFuGADAGroup_SelectedValueChanged(sender, e)

        End If


    End Sub
End Class
