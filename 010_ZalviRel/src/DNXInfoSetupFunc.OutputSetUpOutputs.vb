' Moves outputs between two grids on the setup form: the left grid lists outputs still available
' (myOutputListOfOutputSetUp) and the right grid lists outputs chosen for the setup
' (myGlobalOutputListOfOutputSetUp). Adding copies the selected left rows into the chosen list,
' then deletes the matching entries from the available list. Removing does the reverse. Both lists
' are ArrayLists bound directly to the grids. After every change both grids are rebound, refitted
' and given their column captions again.
Imports System
Imports System.Collections
Imports System.Windows.Forms
Imports System.Resources
Imports DevExpress.XtraEditors
Imports DevExpress.Utils


Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Beginning of User Functions"
    ''' <summary>
    ''' Transfers the rows selected in the available-outputs grid into the chosen list as
    ''' OutputSetUpList entries, then drops them from the available list.
    ''' </summary>
    Private Sub AddOutputSetUpOutput()
        ' Shows a warning and adds nothing when the chosen list already holds ten or more entries.
        If myGlobalOutputListOfOutputSetUp.Count >= 10 Then
            MsgBox(msg0401, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        Dim Items As Integer
        Dim SelectedItemsList As Integer()
        Dim AddList As New ArrayList
        ' Row handles are captured before the loop because focus is moved to each handle in turn
        ' to read its cells.
        SelectedItemsList = gvFuOutputSetUpOutputList.GetSelectedRows()

        For Items = 0 To gvFuOutputSetUpOutputList.SelectedRowsCount - 1

            gvFuOutputSetUpOutputList.FocusedRowHandle = SelectedItemsList(Items)
            ' New entries start with mode itm0064 and empty strings for the three trailing fields.
            myGlobalOutputListOfOutputSetUp.Add(New OutputSetUpList(gvFuOutputSetUpOutputList.GetFocusedRowCellValue(gvFuOutputSetUpOutputList.Columns(0)), gvFuOutputSetUpOutputList.GetFocusedRowCellValue(gvFuOutputSetUpOutputList.Columns(1)), gvFuOutputSetUpOutputList.GetFocusedRowCellValue(gvFuOutputSetUpOutputList.Columns(2)), itm0064, "", "", ""))
            ' Values are buffered in AddList rather than removed here, because the grid being read
            ' is bound to myOutputListOfOutputSetUp; deleting from it mid-loop would shift the row
            ' handles still to be read.
            AddList.Add(New OutputList(gvFuOutputSetUpOutputList.GetFocusedRowCellValue(gvFuOutputSetUpOutputList.Columns(0)), gvFuOutputSetUpOutputList.GetFocusedRowCellValue(gvFuOutputSetUpOutputList.Columns(1)), gvFuOutputSetUpOutputList.GetFocusedRowCellValue(gvFuOutputSetUpOutputList.Columns(2))))
        Next

        For Items = 0 To AddList.Count - 1
            Dim MyListItem As OutputList
            MyListItem = CType(AddList(Items), OutputList)

            ' Walks backwards so RemoveAt cannot skip an element. For a list of 5 entries, x runs
            ' 4, 3, 2, 1, 0.
            For x As Integer = myOutputListOfOutputSetUp.Count - 1 To 0 Step -1
                Dim MyOSOutputListItem As OutputList
                MyOSOutputListItem = CType(myOutputListOfOutputSetUp(x), OutputList)
                ' An entry matches on name, area and floor together. Exit For removes only one
                ' match per transferred row, even if duplicates exist.
                If MyListItem.OutputName = MyOSOutputListItem.OutputName And MyListItem.OutputLocationArea = MyOSOutputListItem.OutputLocationArea And MyListItem.OutputLocationFloor = MyOSOutputListItem.OutputLocationFloor Then
                    myOutputListOfOutputSetUp.RemoveAt(x)
                    Exit For
                End If
            Next
        Next

        ' Clearing DataSource before reassigning forces each grid to rebuild from the changed
        ' ArrayList. A plain reassignment of the same list object may not notice added or removed
        ' items.
        grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = Nothing
        grdFuOutputSetUpOutputList.DataSource = Nothing
        grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = myGlobalOutputListOfOutputSetUp
        grdFuOutputSetUpOutputList.DataSource = myOutputListOfOutputSetUp
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()
        gvFuOutputSetUpOutputList.RefreshData()

        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.BestFitColumns()
        gvFuOutputSetUpOutputList.BestFitColumns()

        ' Captions are set after rebinding because rebuilt columns take their headers from
        ' property names. The chosen grid has seven columns: output, area, floor, mode, on time,
        ' off time and count.
        gvFuOutputSetUpOutputList.Columns(0).Caption() = grdColOutput
        gvFuOutputSetUpOutputList.Columns(1).Caption() = grdColArea
        gvFuOutputSetUpOutputList.Columns(2).Caption() = grdColFloor
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0).Caption() = grdColOutput
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(1).Caption() = grdColArea
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(2).Caption() = grdColFloor
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(3).Caption() = grdColOPMode
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(4).Caption() = grdColOPONTime
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(5).Caption() = grdColOPOFFTime
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(6).Caption() = grdColOPCount
    End Sub

    ''' <summary>
    ''' Returns the rows selected in the chosen-outputs grid to the available list and deletes them
    ''' from the chosen list.
    ''' </summary>
    Private Sub RemoveOutputSetUpOutput()

        ' An empty chosen grid has nothing to return, so the method exits before reading any
        ' selection.
        If gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RowCount <= 0 Then
            Exit Sub
        End If

        Dim Items As Integer
        Dim SelectedItemsList As Integer()
        Dim RemoveList As New ArrayList

        SelectedItemsList = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetSelectedRows()
        For Items = 0 To gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SelectedRowsCount - 1

            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.FocusedRowHandle = SelectedItemsList(Items)

            ' Only name, area and floor go back to the available list. Mode, on/off times and
            ' count of the removed entry are discarded, so re-adding it starts again from itm0064
            ' and empty fields.
            myOutputListOfOutputSetUp.Add(New OutputList(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetFocusedRowCellValue(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0)), gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetFocusedRowCellValue(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(1)), gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetFocusedRowCellValue(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(2))))
            RemoveList.Add(New OutputList(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetFocusedRowCellValue(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0)), gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetFocusedRowCellValue(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(1)), gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetFocusedRowCellValue(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(2))))
        Next

        ' Deletion happens after all selected rows are read, for the same row-handle reason as in
        ' AddOutputSetUpOutput.
        For Items = 0 To RemoveList.Count - 1
            Dim MyListItem As OutputList
            MyListItem = CType(RemoveList(Items), OutputList)

            For x As Integer = myGlobalOutputListOfOutputSetUp.Count - 1 To 0 Step -1
                Dim MyOSOutputListItem As OutputSetUpList
                MyOSOutputListItem = CType(myGlobalOutputListOfOutputSetUp(x), OutputSetUpList)
                ' Uses the same three-field match as adding, so it removes only one entry per
                ' returned row.
                If MyListItem.OutputName = MyOSOutputListItem.OutputName And MyListItem.OutputLocationArea = MyOSOutputListItem.OutputLocationArea And MyListItem.OutputLocationFloor = MyOSOutputListItem.OutputLocationFloor Then
                    myGlobalOutputListOfOutputSetUp.RemoveAt(x)
                    Exit For
                End If
            Next
        Next

        ' Rebinding, refresh, best-fit and captions repeat the steps in AddOutputSetUpOutput, so
        ' both grids end each operation in the same state.
        grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = Nothing
        grdFuOutputSetUpOutputList.DataSource = Nothing
        grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = myGlobalOutputListOfOutputSetUp
        grdFuOutputSetUpOutputList.DataSource = myOutputListOfOutputSetUp

        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()
        gvFuOutputSetUpOutputList.RefreshData()
        gvFuOutputSetUpOutputList.BestFitColumns()
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.BestFitColumns()

        gvFuOutputSetUpOutputList.Columns(0).Caption() = grdColOutput
        gvFuOutputSetUpOutputList.Columns(1).Caption() = grdColArea
        gvFuOutputSetUpOutputList.Columns(2).Caption() = grdColFloor
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0).Caption() = grdColOutput
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(1).Caption() = grdColArea
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(2).Caption() = grdColFloor
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(3).Caption() = grdColOPMode
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(4).Caption() = grdColOPONTime
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(5).Caption() = grdColOPOFFTime
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(6).Caption() = grdColOPCount

    End Sub

#End Region

End Class
