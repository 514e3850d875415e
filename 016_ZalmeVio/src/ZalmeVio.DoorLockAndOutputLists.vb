' Builds the door-lock and general-output lists for the map screen, in a definition mode or a
' monitoring mode picked by the paType string. ShowDoorLockList and ShowOutputList each clear that
' mode's ArrayList and unbind its grid. Each then reads main-board outputs from
' System_Device_Output, followed by expansion-board outputs from System_Device_Output_Exp, and
' appends one row object per record. Definition mode stores DeviceList objects; any other paType
' stores OutputStatusClass objects with an empty status. Each loader passes its list to a matching
' set...GridDataSource method, which binds it, maps columns, hides most of them and makes the grid
' read-only.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Collections
Imports System.Collections.Generic
Imports CyteTecon
Imports c_DeviceList
Imports c_DeviceStatusList

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Door Lock status"
    ''' <summary>
    ''' Fills the door-lock list for one area and floor, or for everything when both names equal
    ''' itmAll. paType "Definition" selects the definition list and grid, and any other value
    ''' selects the monitoring ones. Main-board rows are added first in reader order, then the
    ''' sorted expansion-board rows, so the final list is not sorted as a whole.
    ''' </summary>
    Private Sub ShowDoorLockList(ByVal paAreaName As String, ByVal paFloorName As String, _
                                 ByVal paType As String)
        ' One reader variable serves both queries in turn, so the first reader has to be closed
        ' before the second query runs.
        Dim dsDoorLock As System.Data.OleDb.OleDbDataReader

        Dim paSQL As String = ""

        Dim paSWID As String
        Dim paDevID As String
        Dim paExpBoardType As String
        Dim paExpBoardIndex As String
        Dim paOutputID As String
        Dim paOutputName As String
        Dim paAreaDev As String
        Dim paFloorDev As String
        Dim paItemType As String
        Dim paStatus As String

        ' Clearing the list and setting DataSource to Nothing first means the grid never shows
        ' stale rows from a previous area, floor or mode while the list is refilled.
        If paType = "Definition" Then
            arMapDefDoorLockList.Clear()
            grdMapDefDoorLock.DataSource = Nothing
        Else
            arMapMoDoorLockList.Clear()
            grdMapMoDoorLock.DataSource = Nothing
        End If

        paSQL = "SELECT System_Device_Output.SystemWorkID, System_Device_Output.DeviceID, System_Device_Output.OutputID, System_Device_Output.OutputName, "
        paSQL += "     System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor, System_Device_Output.OutputType, System_Device_Output.OutputEnable, "
        paSQL += "     System_Device_Door.SystemWorkID AS SystemWorkID_D, System_Device_Door.DeviceID AS DeviceID_D, System_Device_Door.DoorID, System_Device_Door.DoorRelay"
        ' The RIGHT OUTER JOIN keeps every output row and attaches the door, if any, whose
        ' DoorRelay is that output's OutputID on the same SystemWorkID and DeviceID.
        paSQL += " FROM System_Device_Door RIGHT OUTER JOIN"
        paSQL += "             System_Device_Output ON System_Device_Door.SystemWorkID = System_Device_Output.SystemWorkID AND "
        paSQL += "             System_Device_Door.DeviceID = System_Device_Output.DeviceID And System_Device_Door.DoorRelay = System_Device_Output.OutputID"
        ' DoorRelay IS NULL keeps only outputs that no door row matched, so relays already wired
        ' to a door are left out. OutputType '1' picks the door-lock kind of output. A NULL
        ' OutputEnable counts as enabled here.
        paSQL += " WHERE (System_Device_Output.OutputType = N'1') AND (System_Device_Output.OutputEnable = N'1' OR System_Device_Output.OutputEnable IS NULL) AND (System_Device_Door.DoorRelay IS NULL)"

        ' The location filter is skipped only when both names equal itmAll. If just one does, both
        ' equality tests are still added. For example, area itmAll and floor "2F" compare
        ' OutputLocationArea with the itmAll text itself.
        If paAreaName = itmAll And paFloorName = itmAll Then
            'Ignore Where clause for condition of Location name
        Else
            ' Single quotes are doubled before the names are placed inside the N'...' literals, so
            ' a floor name A'1 becomes N'A''1' and the statement stays well formed.
            paSQL += "                 AND System_Device_Output.OutputLocationArea = N'" & Replace(paAreaName, "'", "''") & "' AND System_Device_Output.OutputLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
        End If

        dsDoorLock = DatabaseHelper.cmdExcuteReader(paSQL)
        While dsDoorLock.Read
            ''======================================================
            paSWID = dsDoorLock.Item("SystemWorkID").ToString
            paDevID = dsDoorLock.Item("DeviceID").ToString
            ' Main-board outputs have no expansion board, so both board fields are set to empty
            ' strings. This keeps the row objects shaped the same as the expansion rows added
            ' later.
            paExpBoardType = ""
            paExpBoardIndex = ""
            paOutputID = dsDoorLock.Item("OutputID").ToString
            paOutputName = dsDoorLock.Item("OutputName").ToString
            paAreaDev = dsDoorLock.Item("OutputLocationArea").ToString
            paFloorDev = dsDoorLock.Item("OutputLocationFloor").ToString
            ' Every row from this method is tagged "DoorLock", and the status starts empty. The
            ' monitoring grid shows it in its Status column.
            paItemType = "DoorLock"
            paStatus = ""

            ' In definition mode the name is the first DeviceList argument, which the definition
            ' grid shows through its DeviceName column. The monitoring object takes the IDs first,
            ' in a different argument order.
            If paType = "Definition" Then
                arMapDefDoorLockList.Add(New DeviceList(paOutputName, paAreaDev, paFloorDev, paSWID, paDevID, paExpBoardType, paExpBoardIndex, paOutputID, paItemType))
            Else
                arMapMoDoorLockList.Add(New OutputStatusClass(paSWID, paDevID, paExpBoardType, paExpBoardIndex, _
                                                paOutputID, paOutputName, paAreaDev, paFloorDev, paItemType, paStatus))
            End If

        End While

        ' The first reader is closed before the second query reuses dsDoorLock.
        dsDoorLock.Close()

        ' Expansion-board outputs are read without the door join, so expansion relays are not
        ' checked against door assignments.
        paSQL = "SELECT SystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, OutputID, "
        paSQL += "     OutputName, OutputLocationArea, OutputLocationFloor, OutputType"
        paSQL += " FROM System_Device_Output_Exp"
        ' Unlike the main-board query, this one requires OutputEnable to be exactly '1', so
        ' expansion rows with a NULL OutputEnable are left out.
        paSQL += " WHERE OutputType = N'1' AND OutputEnable = N'1'"

        If paAreaName = itmAll And paFloorName = itmAll Then
            'Ignore Where clause for condition of Location name
        Else
            paSQL += "                AND System_Device_Output_Exp.OutputLocationArea = N'" & Replace(paAreaName, "'", "''") & "' AND System_Device_Output_Exp.OutputLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
        End If

        ' This ORDER BY covers only the expansion rows. Within them, rows are grouped by area,
        ' then floor, then type, then alphabetically by name.
        paSQL += " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        dsDoorLock = DatabaseHelper.cmdExcuteReader(paSQL)

        ' The expansion rows are read and the reader closed only when cmdExcuteReader returns a
        ' reader object.
        If dsDoorLock IsNot Nothing Then
            While dsDoorLock.Read
                ''======================================================
                '' Data Code 
                paSWID = dsDoorLock.Item("SystemWorkID").ToString
                paDevID = dsDoorLock.Item("DeviceID").ToString
                paExpBoardType = dsDoorLock.Item("ExpBoardType").ToString
                paExpBoardIndex = dsDoorLock.Item("ExpBoardIndex").ToString
                paOutputID = dsDoorLock.Item("OutputID").ToString
                paOutputName = dsDoorLock.Item("OutputName").ToString
                paAreaDev = dsDoorLock.Item("OutputLocationArea").ToString
                paFloorDev = dsDoorLock.Item("OutputLocationFloor").ToString
                paItemType = "DoorLock"
                paStatus = ""

                If paType = "Definition" Then
                    arMapDefDoorLockList.Add(New DeviceList(paOutputName, paAreaDev, paFloorDev, paSWID, paDevID, paExpBoardType, paExpBoardIndex, paOutputID, paItemType))
                Else
                    arMapMoDoorLockList.Add(New OutputStatusClass(paSWID, paDevID, paExpBoardType, paExpBoardIndex, _
                                                    paOutputID, paOutputName, paAreaDev, paFloorDev, paItemType, paStatus))
                End If

            End While

            dsDoorLock.Close()
        End If

        ' Releasing the reference here means dsDoorLock no longer points at a reader once the
        ' lists are built.
        dsDoorLock = Nothing

        If paType = "Definition" Then
            setMapDefDoorLockStatusGridDataSource(arMapDefDoorLockList)
        Else
            setMapMoDoorLockStatusGridDataSource(arMapMoDoorLockList)
            ' In monitoring mode, DoorLockStatusListCount holds the number of door-lock rows just
            ' loaded, main and expansion together.
            DoorLockStatusListCount = arMapMoDoorLockList.Count
        End If
    End Sub

    ''' <summary>
    ''' Binds the list of DeviceList objects to the definition door-lock grid. The view must already
    ''' hold at least seven columns, because they are reached by index 0 to 6 and not created here.
    ''' </summary>
    Private Sub setMapDefDoorLockStatusGridDataSource(ByVal DataSource As ArrayList)
        Dim DefaultView As DevExpress.XtraGrid.Views.Grid.GridView = gvMapDefDoorLock

        ' BeginUpdate holds back repainting until EndUpdate, so the rebinding and column changes
        ' below show up in one redraw.
        DefaultView.BeginUpdate()
        grdMapDefDoorLock.DataSource = DataSource

        ' These FieldName strings must match DeviceList property names, or the bound column shows
        ' no data.
        DefaultView.Columns(0).FieldName = "DeviceName"
        DefaultView.Columns(1).FieldName = "DeviceLocationArea"
        DefaultView.Columns(2).FieldName = "DeviceLocationFloor"
        DefaultView.Columns(3).FieldName = "SystemWorkID"
        DefaultView.Columns(4).FieldName = "DeviceID"
        DefaultView.Columns(5).FieldName = "ItemID"
        DefaultView.Columns(6).FieldName = "ItemType"

        ' Column 0 takes its caption from grdColDoorStatus(2). The other captions are fixed labels
        ' for columns that are hidden next.
        DefaultView.Columns(0).Caption = grdColDoorStatus(2)   'Output Name
        DefaultView.Columns(1).Caption = "OutputLocationArea"
        DefaultView.Columns(2).Caption = "OutputLocationFloor"
        DefaultView.Columns(3).Caption = "SystemWorkID"
        DefaultView.Columns(4).Caption = "DeviceID"
        DefaultView.Columns(5).Caption = "OutputID"
        DefaultView.Columns(6).Caption = "OutputType"

        ' Only column 0, the output name, stays visible. The IDs and location in the hidden
        ' columns stay in the bound rows for other code to read.
        DefaultView.Columns(1).Visible = False
        DefaultView.Columns(2).Visible = False
        DefaultView.Columns(3).Visible = False
        DefaultView.Columns(4).Visible = False
        DefaultView.Columns(5).Visible = False
        DefaultView.Columns(6).Visible = False

        ' Adding, deleting and editing rows are all turned off, so the grid only displays and
        ' selects rows.
        DefaultView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.Editable = False

        ''Full Refresh 
        DefaultView.RefreshData()

        ' Expanding groups and best-fitting columns happen after RefreshData, so they work on the
        ' newly bound rows.
        DefaultView.ExpandAllGroups()
        DefaultView.BestFitColumns()
        DefaultView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        ' Multi-select lets the user pick several door locks at once, and focus is drawn around
        ' the whole row.
        DefaultView.OptionsSelection.MultiSelect = True
        DefaultView.EndUpdate()

        DefaultView = Nothing
    End Sub

    ''' <summary>
    ''' Binds the list of OutputStatusClass objects to the monitoring door-lock grid. The view must
    ''' already hold at least ten columns, reached by index 0 to 9.
    ''' </summary>
    Private Sub setMapMoDoorLockStatusGridDataSource(ByVal DataSource As ArrayList)
        Dim DefaultView As DevExpress.XtraGrid.Views.Grid.GridView = gvMapMoDoorLock

        DefaultView.BeginUpdate()
        grdMapMoDoorLock.DataSource = DataSource

        ' These FieldName strings must match OutputStatusClass property names. The order differs
        ' from the definition grid, so index 3 is the name and index 7 is the status.
        DefaultView.Columns(0).FieldName = "SystemWorkID"
        DefaultView.Columns(1).FieldName = "DeviceID"
        DefaultView.Columns(2).FieldName = "OutputID"
        DefaultView.Columns(3).FieldName = "OutputName"
        DefaultView.Columns(4).FieldName = "OutputLocationArea"
        DefaultView.Columns(5).FieldName = "OutputLocationFloor"
        DefaultView.Columns(6).FieldName = "OutputType"
        DefaultView.Columns(7).FieldName = "OutputStatus"
        DefaultView.Columns(8).FieldName = "ExpBoardType"
        DefaultView.Columns(9).FieldName = "ExpBoardIndex"

        ' Hidden columns get empty captions, and the two visible ones get their text from
        ' grdColDoorStatus(2) and (4).
        DefaultView.Columns(0).Caption = "" '"SystemWorkID"
        DefaultView.Columns(1).Caption = "" '"DeviceID"
        DefaultView.Columns(2).Caption = "" '"OutputID"
        DefaultView.Columns(3).Caption = grdColDoorStatus(2)   '"OutputName"
        DefaultView.Columns(4).Caption = "" '"OutputLocationArea"
        DefaultView.Columns(5).Caption = "" '"OutputLocationFloor"
        DefaultView.Columns(6).Caption = "" '"OutputType"
        DefaultView.Columns(7).Caption = grdColDoorStatus(4)   '"Status"
        DefaultView.Columns(8).Caption = "ExpBoardType"
        DefaultView.Columns(9).Caption = "ExpBoardIndex"

        ' Only column 3 (name) and column 7 (status) are left visible.
        DefaultView.Columns(0).Visible = False
        DefaultView.Columns(1).Visible = False
        DefaultView.Columns(2).Visible = False
        DefaultView.Columns(4).Visible = False
        DefaultView.Columns(5).Visible = False
        DefaultView.Columns(6).Visible = False
        DefaultView.Columns(8).Visible = False
        DefaultView.Columns(9).Visible = False

        DefaultView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.Editable = False

        ''Full Refresh 
        DefaultView.RefreshData()

        DefaultView.ExpandAllGroups()
        DefaultView.BestFitColumns()
        DefaultView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        DefaultView.OptionsSelection.MultiSelect = True
        DefaultView.EndUpdate()

        DefaultView = Nothing
    End Sub
#End Region

#Region "Output Device status"
    ''' <summary>
    ''' Fills the general-output list the same way ShowDoorLockList does, with the same paType and
    ''' itmAll rules. It selects every output type other than '1' and does not look at door
    ''' assignments.
    ''' </summary>
    Private Sub ShowOutputList(ByVal paAreaName As String, ByVal paFloorName As String, _
                                 ByVal paType As String)
        Dim dsOutput As System.Data.OleDb.OleDbDataReader

        Dim paSQL As String = ""

        Dim paSWID As String
        Dim paDevID As String
        Dim paExpBoardType As String
        Dim paExpBoardIndex As String
        Dim paOutputID As String
        Dim paOutputName As String
        Dim paAreaDev As String
        Dim paFloorDev As String
        Dim paItemType As String
        Dim paStatus As String

        If paType = "Definition" Then
            arMapDefOutputList.Clear()
            grdMapDefOutput.DataSource = Nothing
        Else
            arMapMoOutputList.Clear()
            grdMapMoOutput.DataSource = Nothing
        End If

        ' SELECT * is used, but only the columns named in the loops below are read.
        paSQL = "SELECT * FROM System_Device_Output"
        ' OutputEnable <> '0' OR IS NULL keeps any value except '0', including NULL. The expansion
        ' query further down instead requires exactly '1'.
        paSQL += " WHERE OutputType <> N'1' AND (OutputEnable <> N'0' OR OutputEnable IS NULL)"

        If paAreaName = itmAll And paFloorName = itmAll Then
            'Ignore Where clause for condition of Location name
        Else
            ' Same quoting and both-or-neither itmAll rule as the door-lock queries. Without a
            ' filter, every matching output is returned.
            paSQL += " AND OutputLocationArea = N'" & Replace(paAreaName, "'", "''") & "' AND OutputLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
        End If

        dsOutput = DatabaseHelper.cmdExcuteReader(paSQL)
        While dsOutput.Read
            ''======================================================
            ''Array List 
            paSWID = dsOutput.Item("SystemWorkID").ToString
            paDevID = dsOutput.Item("DeviceID").ToString
            ' Main-board outputs carry empty expansion-board fields.
            paExpBoardType = ""
            paExpBoardIndex = ""
            paOutputID = dsOutput.Item("OutputID").ToString
            paOutputName = dsOutput.Item("OutputName").ToString
            paAreaDev = dsOutput.Item("OutputLocationArea").ToString
            paFloorDev = dsOutput.Item("OutputLocationFloor").ToString
            paItemType = "Output"
            paStatus = ""

            If paType = "Definition" Then
                arMapDefOutputList.Add(New DeviceList(paOutputName, paAreaDev, paFloorDev, paSWID, paDevID, paExpBoardType, paExpBoardIndex, paOutputID, paItemType))
            Else
                ' The monitoring object gets literal empty strings for the board fields, the same
                ' values paExpBoardType and paExpBoardIndex already hold.
                arMapMoOutputList.Add(New OutputStatusClass(paSWID, paDevID, "", "", _
                                                paOutputID, paOutputName, paAreaDev, paFloorDev, paItemType, paStatus))
            End If

        End While

        ' The first reader is closed before dsOutput is reused for the expansion query.
        dsOutput.Close()

        '----------------------------------------------------
        paSQL = "SELECT *"
        paSQL += " FROM System_Device_Output_Exp"
        ' Expansion outputs are kept only when OutputEnable is '1', so NULL and any other value
        ' are left out.
        paSQL += " WHERE OutputType <> N'1' AND OutputEnable = '1'"

        If paAreaName = itmAll And paFloorName = itmAll Then
            'Ignore Where clause for condition of Location name
        Else
            paSQL += " AND OutputLocationArea = N'" & Replace(paAreaName, "'", "''") & "' AND OutputLocationFloor = N'" & Replace(paFloorName, "'", "''") & "'"
        End If

        ' Only the expansion rows are sorted, and they come after the unsorted main-board rows.
        paSQL += " ORDER BY OutputLocationArea, OutputLocationFloor, OutputType, OutputName"

        dsOutput = DatabaseHelper.cmdExcuteReader(paSQL)

        ' The expansion rows are read only when cmdExcuteReader returns a reader object.
        If dsOutput IsNot Nothing Then
            While dsOutput.Read
                ''======================================================
                '' Data Code 
                paSWID = dsOutput.Item("SystemWorkID").ToString
                paDevID = dsOutput.Item("DeviceID").ToString
                paExpBoardType = dsOutput.Item("ExpBoardType").ToString
                paExpBoardIndex = dsOutput.Item("ExpBoardIndex").ToString
                paOutputID = dsOutput.Item("OutputID").ToString
                paOutputName = dsOutput.Item("OutputName").ToString
                paAreaDev = dsOutput.Item("OutputLocationArea").ToString
                paFloorDev = dsOutput.Item("OutputLocationFloor").ToString
                paItemType = "Output"
                paStatus = ""

                If paType = "Definition" Then
                    arMapDefOutputList.Add(New DeviceList(paOutputName, paAreaDev, paFloorDev, paSWID, paDevID, paExpBoardType, paExpBoardIndex, paOutputID, paItemType))
                Else
                    arMapMoOutputList.Add(New OutputStatusClass(paSWID, paDevID, paExpBoardType, paExpBoardIndex, _
                                                    paOutputID, paOutputName, paAreaDev, paFloorDev, paItemType, paStatus))
                End If

            End While

            dsOutput.Close()
        End If

        If paType = "Definition" Then
            setMapDefOutputStatusGridDataSource(arMapDefOutputList)
        Else
            setMapMoOutputStatusGridDataSource(arMapMoOutputList)
            ' OutputDeviceStatusListCount holds the number of monitoring output rows just loaded.
            OutputDeviceStatusListCount = arMapMoOutputList.Count
        End If
    End Sub

    ''' <summary>
    ''' Binds DeviceList objects to the definition output grid. It uses the same seven-column index
    ''' layout as the definition door-lock grid, so the view must already hold those columns.
    ''' </summary>
    Private Sub setMapDefOutputStatusGridDataSource(ByVal DataSource As ArrayList)
        Dim DefaultView As DevExpress.XtraGrid.Views.Grid.GridView = gvMapDefOutput

        DefaultView.BeginUpdate()
        grdMapDefOutput.DataSource = DataSource

        DefaultView.Columns(0).FieldName = "DeviceName"
        DefaultView.Columns(1).FieldName = "DeviceLocationArea"
        DefaultView.Columns(2).FieldName = "DeviceLocationFloor"
        DefaultView.Columns(3).FieldName = "SystemWorkID"
        DefaultView.Columns(4).FieldName = "DeviceID"
        DefaultView.Columns(5).FieldName = "ItemID"
        DefaultView.Columns(6).FieldName = "ItemType"

        ' The visible name column is captioned from grdColOutputStatus(2), and the hidden columns
        ' are left without captions.
        DefaultView.Columns(0).Caption = grdColOutputStatus(2)
        DefaultView.Columns(1).Caption = ""
        DefaultView.Columns(2).Caption = ""
        DefaultView.Columns(3).Caption = ""
        DefaultView.Columns(4).Caption = ""
        DefaultView.Columns(5).Caption = ""
        DefaultView.Columns(6).Caption = ""

        ' As in the door-lock grid, only column 0 stays visible, and the hidden columns keep the
        ' IDs in the bound rows.
        DefaultView.Columns(1).Visible = False
        DefaultView.Columns(2).Visible = False
        DefaultView.Columns(3).Visible = False
        DefaultView.Columns(4).Visible = False
        DefaultView.Columns(5).Visible = False
        DefaultView.Columns(6).Visible = False

        DefaultView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.Editable = False

        ''Full Refresh 
        DefaultView.RefreshData()

        DefaultView.ExpandAllGroups()
        DefaultView.BestFitColumns()
        DefaultView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        DefaultView.OptionsSelection.MultiSelect = True
        DefaultView.EndUpdate()

        DefaultView = Nothing
    End Sub

    ''' <summary>
    ''' Binds OutputStatusClass objects to the monitoring output grid, with the same ten-column
    ''' layout as the monitoring door-lock grid.
    ''' </summary>
    Private Sub setMapMoOutputStatusGridDataSource(ByVal DataSource As ArrayList)
        Dim DefaultView As DevExpress.XtraGrid.Views.Grid.GridView = gvMapMoOutput

        DefaultView.BeginUpdate()
        grdMapMoOutput.DataSource = DataSource

        ' The field names must match OutputStatusClass properties. Index 3 is the name and index 7
        ' is the status.
        DefaultView.Columns(0).FieldName = "SystemWorkID"
        DefaultView.Columns(1).FieldName = "DeviceID"
        DefaultView.Columns(2).FieldName = "OutputID"
        DefaultView.Columns(3).FieldName = "OutputName"
        DefaultView.Columns(4).FieldName = "OutputLocationArea"
        DefaultView.Columns(5).FieldName = "OutputLocationFloor"
        DefaultView.Columns(6).FieldName = "OutputType"
        DefaultView.Columns(7).FieldName = "OutputStatus"
        DefaultView.Columns(8).FieldName = "ExpBoardType"
        DefaultView.Columns(9).FieldName = "ExpBoardIndex"

        DefaultView.Columns(0).Caption = "" '"SystemWorkID"
        DefaultView.Columns(1).Caption = "" '"DeviceID"
        DefaultView.Columns(2).Caption = "" '"OutputID"
        DefaultView.Columns(3).Caption = grdColOutputStatus(2) '"OutputName"
        DefaultView.Columns(4).Caption = "" '"OutputLocationArea"
        DefaultView.Columns(5).Caption = "" '"OutputLocationFloor"
        DefaultView.Columns(6).Caption = "" '"OutputType"
        ' The visible status column is captioned from grdColOutputStatus(4). Its values come from
        ' the status each row was built with, which starts empty.
        DefaultView.Columns(7).Caption = grdColOutputStatus(4) '"Status"
        DefaultView.Columns(8).Caption = "ExpBoardType"
        DefaultView.Columns(9).Caption = "ExpBoardIndex"

        ' Only columns 3 and 7 stay visible.
        DefaultView.Columns(0).Visible = False
        DefaultView.Columns(1).Visible = False
        DefaultView.Columns(2).Visible = False
        DefaultView.Columns(4).Visible = False
        DefaultView.Columns(5).Visible = False
        DefaultView.Columns(6).Visible = False
        DefaultView.Columns(8).Visible = False
        DefaultView.Columns(9).Visible = False

        DefaultView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        DefaultView.OptionsBehavior.Editable = False

        ''Full Refresh 
        DefaultView.RefreshData()

        DefaultView.ExpandAllGroups()
        DefaultView.BestFitColumns()
        DefaultView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        DefaultView.OptionsSelection.MultiSelect = True
        DefaultView.EndUpdate()

        DefaultView = Nothing
    End Sub
#End Region
End Class
