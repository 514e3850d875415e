' Removes a reader's meal-management assignment, fills the reader editors from a grid row, and
' previews or prints meal reports. Removal looks up the reader's SystemWorkID, DeviceID and
' ReaderID by its name. It deletes the reader's Meal_Management_Info rows, sets its ReaderFuncType
' back to 'A', then reloads the list and clears the editors. Printing picks one of four report
' grids by the report-type index and passes it, with the title label, to PreviewReport.
' PrintableComponentLink is shared form state, so the ClearDocument and Landscape settings made in
' the click handler carry into PreviewReport.
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonFunctions

Imports System.Data.SqlClient

Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declare Module-Level Variables"
#End Region

#Region "Click Event"
    Private Sub btMealMngtReaderRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMealMngtReaderRemove.Click
        ' An empty reader name stops here, before the confirmation and before any lookup runs with
        ' an empty key.
        If cbeMngtReaders.Text = "" Then
            MsgBox(msg0101, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        Dim result As MsgBoxResult = MsgBox(msg0005, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        ' A YesNo box returns only Yes or No, so every answer other than No goes on to the delete.
        If result = MsgBoxResult.No Then Exit Sub

        Dim ReaderName = cbeMngtReaders.Text
        Dim tSystemWorkID, tDeviceID, tReaderID As String
        ' The three values form the composite key that both statements below match on; each is
        ' looked up separately by the same reader name.
        tSystemWorkID = getFieldValue("SystemWorkID", "System_Device_Reader", "ReaderName", ReaderName)
        tDeviceID = getFieldValue("DeviceID", "System_Device_Reader", "ReaderName", ReaderName)
        tReaderID = getFieldValue("ReaderID", "System_Device_Reader", "ReaderName", ReaderName)

        Dim cmdText As String
        cmdText = "DELETE FROM Meal_Management_Info"
        ' Doubling single quotes keeps a value inside its N'...' literal, so O'Brien is written as
        ' O''Brien.
        cmdText = cmdText + " WHERE SystemWorkID = N'" + Replace(tSystemWorkID, "'", "''") + "'"
        cmdText = cmdText + " AND DeviceID = N'" + Replace(tDeviceID, "'", "''") + "'"
        cmdText = cmdText + " AND ReaderID = N'" + Replace(tReaderID, "'", "''") + "'"
        cmdExcuteNonQuery(cmdText)

        ' The same three-part key as the delete, so only this reader's row gets function type 'A'.
        cmdText = "UPDATE System_Device_Reader"
        cmdText = cmdText + " SET ReaderFuncType = N'A'"
        cmdText = cmdText + " WHERE SystemWorkID = N'" + Replace(tSystemWorkID, "'", "''") + "'"
        cmdText = cmdText + " AND DeviceID = N'" + Replace(tDeviceID, "'", "''") + "'"
        cmdText = cmdText + " AND ReaderID = N'" + Replace(tReaderID, "'", "''") + "'"
        cmdExcuteNonQuery(cmdText)

        ' The list is reloaded first so the removed reader no longer shows, then the editors,
        ' including the reader combo, are emptied.
        LoadMealManagementReaderList()
        ClearMealManagementReaderInfo()

        MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")
    End Sub

    Private Sub ClearMealManagementReaderInfo()
        cbeMngtReaderArea.Text = ""
        cbeMngtReaderFloor.Text = ""
        cbeMngtReaders.Text = ""
        cbeMngtReaderMealType.Text = ""
        ' The unit price resets to "0" rather than empty, and both times reset to midnight.
        teMngtReaderUnitPrice.Text = "0"

        teMngtReaderStartTime.Time = "00:00:00"
        teMngtReaderEndTime.Time = "00:00:00"
    End Sub

    Private Sub grdMealMngtReader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMealMngtReader.Click
        Try
            ' Cells are read by column position: 0 area, 1 floor, 2 reader, 3 meal type, 5 unit
            ' price, 6 and 7 start and end times, while column 4 is not copied. Any exception (no
            ' focused row, a null cell, unparsable time text) is swallowed by the empty Catch, so
            ' the fields set before it keep their new values.
            cbeMngtReaderArea.Text = gvMealMngtReader.GetRowCellValue(gvMealMngtReader.FocusedRowHandle, gvMealMngtReader.Columns(0)).ToString()
            cbeMngtReaderFloor.Text = gvMealMngtReader.GetRowCellValue(gvMealMngtReader.FocusedRowHandle, gvMealMngtReader.Columns(1)).ToString()
            cbeMngtReaders.Text = gvMealMngtReader.GetRowCellValue(gvMealMngtReader.FocusedRowHandle, gvMealMngtReader.Columns(2)).ToString()
            cbeMngtReaderMealType.Text = gvMealMngtReader.GetRowCellValue(gvMealMngtReader.FocusedRowHandle, gvMealMngtReader.Columns(3)).ToString()
            teMngtReaderUnitPrice.Text = gvMealMngtReader.GetRowCellValue(gvMealMngtReader.FocusedRowHandle, gvMealMngtReader.Columns(5)).ToString()

            teMngtReaderStartTime.Time = CType(gvMealMngtReader.GetRowCellValue(gvMealMngtReader.FocusedRowHandle, gvMealMngtReader.Columns(6)).ToString(), Date)
            teMngtReaderEndTime.Time = CType(gvMealMngtReader.GetRowCellValue(gvMealMngtReader.FocusedRowHandle, gvMealMngtReader.Columns(7)).ToString(), Date)
        Catch
        End Try
    End Sub

    Private Sub btEvtReportPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEvtReportPreview.Click
        ' Or evaluates both sides, so the message shows if either date is empty.
        If dtMealReportStartDate.Text = "" Or dtMealReportEndDate.Text = "" Then
            MsgBox(msg0011, MsgBoxStyle.Exclamation, "VantagePoint")
            Return
        End If

        PreviewMealReport()
    End Sub

    Private Sub btEvtReportReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEvtReportReport.Click
        Dim printGrid As GridControl = Nothing
        Dim printText As String

        ' The previous document is dropped before the link is pointed at another grid.
        PrintableComponentLink.ClearDocument()

        ' Index 0 is by date, 1 is individual by meal type, 2 is individual by date, and 3 is by
        ' meal type.
        Select Case rgMealReportType.SelectedIndex
            Case 0
                printGrid = grdMealReportByDate
            Case 1
                printGrid = grdMealReportByIndi_MealType
            Case 2
                printGrid = grdMealReportByIndi_Date
            Case 3
                printGrid = grdMealReportByMealType
        End Select

        printText = lbMealsTitle.Text

        PrintableComponentLink.Landscape = False

        Me.PreviewReport(printGrid, printText)
    End Sub
#End Region

#Region "base preview report function"
    ' The print preview of a report grid, as the reports (009) have it: A4, a title header, page and date footer.
    Private Sub PreviewReport(ByVal grdReport As GridControl, ByVal strTitle As String)
        ' The component is assigned before the check, so the availability test applies to the grid
        ' being previewed.
        PrintableComponentLink.Component = grdReport

        If grdReport.IsPrintingAvailable = False Then
            MsgBox(msg0021, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        ' The dialog is created outside Try so that Finally can always dispose it, whether the
        ' preview succeeds or throws.
        Dim waitDialog As New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
        Try
            ' Print margins are in hundredths of an inch: 1 inch on top and half an inch on the
            ' other sides.
            PrintableComponentLink.Margins.Top = 100
            PrintableComponentLink.Margins.Bottom = 50
            PrintableComponentLink.Margins.Left = 50
            PrintableComponentLink.Margins.Right = 50
            PrintableComponentLink.PaperKind = Drawing.Printing.PaperKind.A4

            Dim objPageHeaderFooter As PageHeaderFooter = TryCast(PrintableComponentLink.PageHeaderFooter, PageHeaderFooter)

            objPageHeaderFooter.Header.Content.Clear()
            ' The three strings fill the left, center and right slots, so the title is centered.
            objPageHeaderFooter.Header.Content.AddRange(New String() {"", strTitle, ""})
            objPageHeaderFooter.Header.Font = New Font(Me.Font.Name, 16, FontStyle.Bold)
            objPageHeaderFooter.Header.LineAlignment = BrickAlignment.Center

            objPageHeaderFooter.Footer.Content.Clear()
            ' The bracketed tokens are filled in by the print engine, with page numbers on the
            ' left and the print date on the right.
            objPageHeaderFooter.Footer.Content.AddRange(New String() {"Pages: [Page # of Pages #]", "", "Date: [Date Printed]"})
            objPageHeaderFooter.Footer.Font = New Font(Me.Font.Name, 8, FontStyle.Bold)
            objPageHeaderFooter.Footer.LineAlignment = BrickAlignment.Far

            ' The document must be built after all settings are made, or the preview would not
            ' show them.
            PrintableComponentLink.CreateDocument()

            PrintableComponentLink.ShowRibbonPreview(grdReport.LookAndFeel)
        Finally
            waitDialog.Dispose()
        End Try
    End Sub
#End Region

End Class
