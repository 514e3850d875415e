' Builds parts of the device setup form: one routine fills a tree of output groups from the
' database, and three others set up the grids used for fire door lock groups, input-to-output
' relations and global antipassback readers. The tree loader runs one query for the group list,
' then one more query per group to fetch its readers, and attaches each result row as a child of
' that group's root node. The grid routines bind fixed column positions to data field names and
' localized captions, so each grid's designer column count must match the indices used here.
Imports CyteTecon
Imports ZenneVio
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Imports System


Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This sub loads the output groups and their readers into the output group tree
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadOutputGroupTreeList()
        ' Painting is suspended on the layout and the tree until both EndUpdate calls at the end,
        ' so the many node additions redraw once instead of per node.
        LayoutControlGroup.BeginUpdate()
        tvwFuOutputGroupList.BeginUpdate()
        ' Clearing first keeps root node indices starting at zero, which the counter i relies on
        ' when attaching children.
        tvwFuOutputGroupList.Nodes.Clear()

        Dim RdrOutputGroup As System.Data.OleDb.OleDbDataReader
        Dim RdrOutputGroupList As System.Data.OleDb.OleDbDataReader
        Dim SqlStr As String
        ' i starts at 0 and rises by one per group row, so it always equals the index of the root
        ' node just added for the current group.
        Dim i As Integer
        ' FuSysWorkID receives the output group code, which is the value the per-group query
        ' filters on.
        Dim FuSysWorkID As String
        Dim FuDeviceID As String

        '----------------------------------- Select output group code -----------------------------------
        SqlStr = "SELECT        OutputGroupCode, OutputGroupName"
        SqlStr = SqlStr + " FROM System_Device_Output_Group_Code"
        SqlStr = SqlStr + " ORDER BY OutputGroupCode"

        'Create root node for output group and add nodes
        RdrOutputGroup = CyteTecon.DatabaseHelper.cmdExcuteReader(SqlStr)
        ' The wait cursor stays on while every group's reader query runs and is reset to the
        ' default only after the tree is finished.
        Cursor.Current = Cursors.WaitCursor
        If RdrOutputGroup.HasRows = True Then
            Do While RdrOutputGroup.Read()

                FuSysWorkID = RdrOutputGroup.Item("OutputGroupCode").ToString
                FuDeviceID = RdrOutputGroup.Item("OutputGroupName").ToString

                ' Root label is "code :: name", so a group with code 01 and name Lobby shows as
                ' "01 :: Lobby".
                tvwFuOutputGroupList.Nodes.Add(RdrOutputGroup.Item("OutputGroupCode").ToString + " :: " + RdrOutputGroup.Item("OutputGroupName").ToString)

                '----------------------------------- Create children node for each parents node -----------------------------------

                '1st :: Select Output Group by entry reader
                SqlStr = "SELECT * FROM ("
                ' First half of the UNION: list rows whose reader is a door's entry reader, joined
                ' to the door for area and floor and to the set-up code table for the set-up name.
                SqlStr += " SELECT  System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID, System_Device_Output_Group_List.ReaderID, System_Device_Reader.ReaderName, "
                SqlStr += "     System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Output_Group_List.OutputGroupSystemWorkID,"
                SqlStr += "     System_Device_Output_Group_List.OutputGroupDeviceID, System_Device_Output_Group_List.OutputSetUpID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpName"
                SqlStr += " FROM System_Device_Output_Group_Set_Up_Code INNER JOIN"
                SqlStr += "     System_Device_Output_Group_List INNER JOIN"
                SqlStr += "     System_Device_Door INNER JOIN"
                ' The joins are nested, so each ON clause below belongs to an enclosing join; rows
                ' survive only if the reader, its door and a matching set-up code all exist.
                SqlStr += "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
                SqlStr += "     System_Device_Door.DoorEntryReader = System_Device_Reader.ReaderID ON System_Device_Output_Group_List.SystemWorkID = System_Device_Reader.SystemWorkID AND "
                SqlStr += "     System_Device_Output_Group_List.DeviceID = System_Device_Reader.DeviceID AND System_Device_Output_Group_List.ReaderID = System_Device_Reader.ReaderID ON "
                SqlStr += "     System_Device_Output_Group_Set_Up_Code.SystemWorkID = System_Device_Output_Group_List.OutputGroupSystemWorkID AND "
                SqlStr += "     System_Device_Output_Group_Set_Up_Code.DeviceID = System_Device_Output_Group_List.OutputGroupDeviceID AND "
                SqlStr += "     System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID = System_Device_Output_Group_List.OutputSetUpID"
                ' Doubling single quotes keeps a group code containing an apostrophe from ending
                ' the string literal early.
                SqlStr += " WHERE System_Device_Output_Group_List.OutputGroupCode = N'" + FuSysWorkID.Replace("'", "''") + "'"
                ' UNION also drops rows that are identical in both halves, so a row matched by
                ' both an entry and an exit join appears once.
                SqlStr += " UNION"

                '2nd :: Select Output Group by exit reader
                SqlStr += " SELECT  System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID, System_Device_Output_Group_List.ReaderID, System_Device_Reader.ReaderName, "
                SqlStr += "     System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Output_Group_List.OutputGroupSystemWorkID,"
                SqlStr += "     System_Device_Output_Group_List.OutputGroupDeviceID, System_Device_Output_Group_List.OutputSetUpID, System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpName"
                SqlStr += " FROM System_Device_Output_Group_Set_Up_Code INNER JOIN"
                SqlStr += "     System_Device_Output_Group_List INNER JOIN"
                SqlStr += "     System_Device_Door INNER JOIN"
                SqlStr += "     System_Device_Reader ON System_Device_Door.SystemWorkID = System_Device_Reader.SystemWorkID AND System_Device_Door.DeviceID = System_Device_Reader.DeviceID AND "
                SqlStr += "     System_Device_Door.DoorExitReader = System_Device_Reader.ReaderID ON System_Device_Output_Group_List.SystemWorkID = System_Device_Reader.SystemWorkID AND "
                SqlStr += "     System_Device_Output_Group_List.DeviceID = System_Device_Reader.DeviceID AND System_Device_Output_Group_List.ReaderID = System_Device_Reader.ReaderID ON "
                SqlStr += "     System_Device_Output_Group_Set_Up_Code.SystemWorkID = System_Device_Output_Group_List.OutputGroupSystemWorkID AND "
                SqlStr += "     System_Device_Output_Group_Set_Up_Code.DeviceID = System_Device_Output_Group_List.OutputGroupDeviceID AND "
                SqlStr += "     System_Device_Output_Group_Set_Up_Code.OutputGroupSetUpID = System_Device_Output_Group_List.OutputSetUpID"
                SqlStr += " WHERE System_Device_Output_Group_List.OutputGroupCode = N'" + FuSysWorkID.Replace("'", "''") + "'"
                ' Wrapping the union as the derived table OUTPUTGROUP lets one ORDER BY sort the
                ' combined rows rather than only the second half.
                SqlStr += ") AS OUTPUTGROUP"

                ' Children appear sorted by area, then floor, then reader name, whichever half of
                ' the union they came from.
                SqlStr += " ORDER BY DoorLocationArea, DoorLocationFloor, ReaderName"


                ' This inner reader is opened while the outer group reader is still open and is
                ' closed before the next group row is read.
                RdrOutputGroupList = CyteTecon.DatabaseHelper.cmdExcuteReader(SqlStr)
                If RdrOutputGroupList.HasRows = True Then
                    Do While RdrOutputGroupList.Read()
                        ' Child label is "reader :: area :: floor - setup", for example "R1 ::
                        ' North :: 3 - Unlock"; a group with no matching rows keeps a root node
                        ' with no children.
                        tvwFuOutputGroupList.Nodes(i).Nodes.Add(RdrOutputGroupList.Item("ReaderName").ToString + " :: " + RdrOutputGroupList.Item("DoorLocationArea").ToString + " :: " + RdrOutputGroupList.Item("DoorLocationFloor").ToString + " - " + RdrOutputGroupList.Item("OutputGroupSetUpName").ToString)
                    Loop
                End If
                RdrOutputGroupList.Close()

                ' The counter advances even when a group had no children, keeping it aligned with
                ' the root nodes.
                i += 1
            Loop
        End If
        ' The outer reader is closed only after every group has had its own inner query run and
        ' closed.
        RdrOutputGroup.Close()

        tvwFuOutputGroupList.EndUpdate()
        LayoutControlGroup.EndUpdate()
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets up the two fire door lock grids with identical columns: the first is made read-only,
    ''' while the second's editability is left as set in the designer.
    ''' </summary>
    Private Sub SetFireDoorLockGroupGridInitialize()
        With gvFuDoorLockListInFireDoorGroupSetting
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            ' Read-only here, so rows in this grid can only be selected, never edited in place.
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            ' Column positions 0 to 2 are bound to field names, so the grid's columns must already
            ' exist in this order.
            .Columns(0).FieldName = "OutputName"
            .Columns(1).FieldName = "OutputLocationArea"
            .Columns(2).FieldName = "OutputLocationFloor"

            ' Captions come from form-level text values rather than literals, so the headers
            ' follow whatever those values hold.
            .Columns(0).Caption = grdColDoorLock
            .Columns(1).Caption = grdColArea
            .Columns(2).Caption = grdColFloor
        End With

        ' Second grid gets the same bindings and captions, so rows from either grid carry the same
        ' three fields.
        With gvFuDoorLockListOfFireDoorGroup
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            .Columns(0).FieldName = "OutputName"
            .Columns(1).FieldName = "OutputLocationArea"
            .Columns(2).FieldName = "OutputLocationFloor"

            .Columns(0).Caption = grdColDoorLock
            .Columns(1).Caption = grdColArea
            .Columns(2).Caption = grdColFloor

        End With
    End Sub
    ''' <summary>
    ''' Sets up the input-relation output grids and the dropdown editors that let the second grid's
    ''' mode, timing and count cells be picked from fixed lists.
    ''' </summary>
    Private Sub SetInputRelationOutputGroupGridInitialize()
        Dim iNumbOfCountToApply As Integer

        With gvFuInputRelationOutputList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            ' The first grid only lists outputs; editing is turned off here.
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            .Columns(0).FieldName = "OutputName"
            .Columns(1).FieldName = "OutputLocationArea"
            .Columns(2).FieldName = "OutputLocationFloor"

            .Columns(0).Caption = grdColOutput
            .Columns(1).Caption = grdColArea
            .Columns(2).Caption = grdColFloor
        End With

        With gvFuInputRelationOutputListOfOutputGroup
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            ' Editing is turned on because columns 3 to 6 of this grid receive the dropdown
            ' editors assigned at the end of this routine.
            .OptionsBehavior.Editable = True
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            .Columns(0).FieldName = "OutputName"
            .Columns(1).FieldName = "OutputLocationArea"
            .Columns(2).FieldName = "OutputLocationFloor"
            ' These four field names are also the keys used below to find the columns that get
            ' dropdown editors, so they must be set first.
            .Columns(3).FieldName = "OutputMode"
            .Columns(4).FieldName = "OutputONTime"
            .Columns(5).FieldName = "OutputOFFTime"
            .Columns(6).FieldName = "OutputOperationCount"


            .Columns(0).Caption = grdColOutput
            .Columns(1).Caption = grdColArea
            .Columns(2).Caption = grdColFloor
            .Columns(3).Caption = grdColOPMode
            .Columns(4).Caption = grdColOPONTime
            .Columns(5).Caption = grdColOPOFFTime
            .Columns(6).Caption = grdColOPCount
        End With

        '----------------------------------- This section for output group grid control repository -----------------------------------

        riIROutputMode.Items.Clear()
        ' Clearing all four lists first means calling this routine again rebuilds them instead of
        ' appending duplicate entries.
        riIROutputONTime.Items.Clear()
        riIROutputOFFTime.Items.Clear()
        riIROutputOperationCount.Items.Clear()

        'basic code
        riIROutputMode.Items.Add("")

        'OutputMode
        riIROutputMode.Items.Add(itm0061)    'Pulse Mode
        ' After the blank first entry, the ten mode texts follow, so the first mode sits at list
        ' position 1 rather than 0.
        riIROutputMode.Items.Add(itm0062)    'Patrol Mode
        riIROutputMode.Items.Add(itm0063)    'Night Mode
        riIROutputMode.Items.Add(itm0064)    'Summer Mode
        riIROutputMode.Items.Add(itm0065)    'Away Mode
        riIROutputMode.Items.Add(itm0066)    'Card + PIN Mode
        riIROutputMode.Items.Add(itm0067)    'Egress Mode
        riIROutputMode.Items.Add(itm0068)    'Holiday Day Mode
        riIROutputMode.Items.Add(itm0069)    'Holiday Night Mode
        riIROutputMode.Items.Add(itm0070)    'Holiday Summer Mode

        'ONTime, OFFTime, OutputOperationCount
        For iNumbOfCountToApply = 0 To 600
            ' The loop runs 0 to 600 inclusive, adding 601 entries per list, each the number
            ' joined to a unit text; for example, 5 becomes 5 followed by the seconds text.
            riIROutputONTime.Items.Add(iNumbOfCountToApply & itm1002)       'Second(s)
            riIROutputOFFTime.Items.Add(iNumbOfCountToApply & itm1002)      'Second(s)
            riIROutputOperationCount.Items.Add(iNumbOfCountToApply & itm1004)   'Time(s)
        Next
        ' One more text is appended after the 601 numbered entries, giving 602 entries in each of
        ' the three lists.
        riIROutputONTime.Items.Add(itm1005)
        riIROutputOFFTime.Items.Add(itm1005)
        riIROutputOperationCount.Items.Add(itm1005)

        'Display dropdown without text editor
        riIROutputMode.TextEditStyle = TextEditStyles.HideTextEditor
        ' Hiding the text editor lets the user only pick list entries, not type free text into
        ' these cells.
        riIROutputONTime.TextEditStyle = TextEditStyles.HideTextEditor
        riIROutputOFFTime.TextEditStyle = TextEditStyles.HideTextEditor
        riIROutputOperationCount.TextEditStyle = TextEditStyles.HideTextEditor

        'Number of list in dropdown
        riIROutputMode.DropDownRows = 12
        ' Twelve rows are visible at once; longer lists such as the 602-entry timing lists scroll.
        riIROutputONTime.DropDownRows = 12
        riIROutputOFFTime.DropDownRows = 12
        riIROutputOperationCount.DropDownRows = 12

        'Add repository to grdFuInputRelationOutputListOfOutputGroup
        grdFuInputRelationOutputListOfOutputGroup.RepositoryItems.Add(riIROutputMode)
        ' The editors are registered with the grid control before being assigned as column editors
        ' of its view.
        grdFuInputRelationOutputListOfOutputGroup.RepositoryItems.Add(riIROutputONTime)
        grdFuInputRelationOutputListOfOutputGroup.RepositoryItems.Add(riIROutputOFFTime)
        grdFuInputRelationOutputListOfOutputGroup.RepositoryItems.Add(riIROutputOperationCount)

        'Register repository column edit to gvFuInputRelationOutputListOfOutputGroup
        gvFuInputRelationOutputListOfOutputGroup.Columns.Item("OutputMode").ColumnEdit = riIROutputMode
        ' Columns are found by the field names set above, so this assignment would fail to find
        ' them if those names changed.
        gvFuInputRelationOutputListOfOutputGroup.Columns.Item("OutputONTime").ColumnEdit = riIROutputONTime
        gvFuInputRelationOutputListOfOutputGroup.Columns.Item("OutputOFFTime").ColumnEdit = riIROutputOFFTime
        gvFuInputRelationOutputListOfOutputGroup.Columns.Item("OutputOperationCount").ColumnEdit = riIROutputOperationCount

        '----------------------------------- End setup output group grid control repository -----------------------------------

    End Sub
    ''' <summary>
    ''' Sets up three antipassback reader grids with identical door, reader, area and floor columns;
    ''' only the first is made read-only here.
    ''' </summary>
    Private Sub SetGlobalAntipassbackGridInitialize()
        ' This grid cannot be edited; rows can only be selected, several at a time as whole rows.
        With gvFuGAPBReaders
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            .Columns(0).FieldName = "DoorName"
            .Columns(1).FieldName = "ReaderName"
            .Columns(2).FieldName = "DoorLocationArea"
            .Columns(3).FieldName = "DoorLocationFloor"

            .Columns(0).Caption = grdDoor
            .Columns(1).Caption = grdReader
            .Columns(2).Caption = grdArea
            .Columns(3).Caption = grdFloor
        End With

        ' The permit grid shares the same four field bindings, so rows from the first grid carry
        ' the fields this grid displays.
        With gvFuGAPBPermitReaders
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            .Columns(0).FieldName = "DoorName"
            .Columns(1).FieldName = "ReaderName"
            .Columns(2).FieldName = "DoorLocationArea"
            .Columns(3).FieldName = "DoorLocationFloor"

            .Columns(0).Caption = grdDoor
            .Columns(1).Caption = grdReader
            .Columns(2).Caption = grdArea
            .Columns(3).Caption = grdFloor
        End With

        ' The deny grid repeats the permit grid's setup exactly, differing only in which view it
        ' configures.
        With gvFuGAPBDenyReaders
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            .Columns(0).FieldName = "DoorName"
            .Columns(1).FieldName = "ReaderName"
            .Columns(2).FieldName = "DoorLocationArea"
            .Columns(3).FieldName = "DoorLocationFloor"

            .Columns(0).Caption = grdDoor
            .Columns(1).Caption = grdReader
            .Columns(2).Caption = grdArea
            .Columns(3).Caption = grdFloor
        End With
    End Sub
End Class
