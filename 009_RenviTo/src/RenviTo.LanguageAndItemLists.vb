' Fills the report form's captions, grid column headers, message texts and list item texts from a
' language XML file, and then builds the form's item lists. LoadLanguageXml reads the file into a
' DataSet and walks every table, choosing a block of assignments by the table's name. Each block
' writes into controls or into string fields and arrays declared elsewhere in the partial class,
' so code that reads those fields sees the translated text only after LoadLanguageXml has run.
' LoadAllItemList calls four list loaders in a fixed order. Both methods wrap their work in
' BeginUpdate/EndUpdate on LayoutControlReport, so the layout is recalculated once at the end
' rather than after each change.
Imports CyteTecon.ButtonHelper
Imports System.Data.SqlClient
Imports CyteTecon.SQLHelper
Imports CyteTecon.DataGridHelper
Imports CyteTecon

Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the named language file from the application's startup folder and copies each expected
    ''' column of each known table into its caption, field or array slot. The method has no error
    ''' handler, so a missing column or a failed read throws to the caller. In that case the
    ''' EndUpdate and cursor reset at the end of the method do not run.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim LanguageXmlPath As String = ""
        Dim ObjDataSet As New DataSet

        Dim MyDT As New DataTable
        Dim intIdx As Integer = 0

        ' The path is the startup folder, a forward slash and the given file name. For example,
        ' "English.xml" resolves to the "English.xml" file that sits next to the executable.
        LanguageXmlPath = Application.StartupPath & "/" & strLanguageFile
        ObjDataSet = XmlHelper.ReadXMLFile(LanguageXmlPath)
        ' The wait cursor is shown only after the file has been read, so it covers the assignments
        ' but not the read itself. It is set back to the default cursor after EndUpdate.
        Cursor.Current = Cursors.WaitCursor

        ' Layout recalculation is held off while dozens of captions change. The matching EndUpdate
        ' comes after both loops.
        Me.LayoutControlReport.BeginUpdate()
        ' The table name decides which block runs. A table whose name matches no branch below is
        ' skipped without error, so a misspelled or differently cased table name in the XML leaves
        ' its targets unchanged.
        For Each MyDT In ObjDataSet.Tables
            ' Every row of a matched table is applied in turn. If a table holds several rows, the
            ' values from the last row win.
            For Each MyRow As DataRow In MyDT.Rows
                If MyDT.TableName = "ReportForm" Then
                    ' ToString turns a DBNull cell into an empty string, so an empty XML value
                    ' gives a blank caption rather than an error. Trim removes the whitespace that
                    ' surrounds element text in the XML. Each column name must exist in the table,
                    ' or Item throws.
                    lbReportTitle.Text = MyRow.Item("lbReportTitle").ToString.Trim()
                    lkExit.Text = MyRow.Item("lkExit").ToString.Trim()
                    lkLogout.Text = MyRow.Item("lkLogout").ToString.Trim()

                    tabEventReport.Text = MyRow.Item("tabEventReport").ToString.Trim()
                    grEvtReportDateTime.Text = MyRow.Item("grEvtReportDateTime").ToString.Trim()
                    lbEvtReportStartDate.Text = MyRow.Item("lbEvtReportStartDate").ToString.Trim()
                    lbEvtReportEndDate.Text = MyRow.Item("lbEvtReportEndDate").ToString.Trim()
                    grEvtReportEventList.Text = MyRow.Item("grEvtReportEventList").ToString.Trim()
                    grEvtReportCardholder.Text = MyRow.Item("grEvtReportCardholder").ToString.Trim()
                    lbEvtReportCompany.Text = MyRow.Item("lbEvtReportCompany").ToString.Trim()
                    lbEvtReportDepartment.Text = MyRow.Item("lbEvtReportDepartment").ToString.Trim()
                    lbEvtReportCardholder.Text = MyRow.Item("lbEvtReportCardholder").ToString.Trim()
                    lbEvtReportCardHolderName.Text = MyRow.Item("lbEvtReportCardHolderName").ToString.Trim()
                    lbEvtReportCardNo.Text = MyRow.Item("lbEvtReportCardNo").ToString.Trim()
                    grEvtReportDoorDevice.Text = MyRow.Item("grEvtReportDoorDevice").ToString.Trim()
                    lbEvtReportLocationArea.Text = MyRow.Item("lbEvtReportLocationArea").ToString.Trim()
                    lbEvtReportLocationFloor.Text = MyRow.Item("lbEvtReportLocationFloor").ToString.Trim()
                    lbEvtReportDoorDevice.Text = MyRow.Item("lbEvtReportDoorDevice").ToString.Trim()

                    btEvtReportPreview.Text = MyRow.Item("btEvtReportPreview").ToString.Trim()
                    btEvtReportReport.Text = MyRow.Item("btEvtReportReport").ToString.Trim()
                    ' The column-header arrays are filled from index 1 upward and index 0 is never
                    ' set here. This array must have an upper bound of at least 14, or the last
                    ' assignment raises IndexOutOfRangeException.
                    grdEvtReportCol(1) = MyRow.Item("grdEvtReportCol1").ToString.Trim()
                    grdEvtReportCol(2) = MyRow.Item("grdEvtReportCol2").ToString.Trim()
                    grdEvtReportCol(3) = MyRow.Item("grdEvtReportCol3").ToString.Trim()
                    grdEvtReportCol(4) = MyRow.Item("grdEvtReportCol4").ToString.Trim()
                    grdEvtReportCol(5) = MyRow.Item("grdEvtReportCol5").ToString.Trim()
                    grdEvtReportCol(6) = MyRow.Item("grdEvtReportCol6").ToString.Trim()
                    grdEvtReportCol(7) = MyRow.Item("grdEvtReportCol7").ToString.Trim()
                    grdEvtReportCol(8) = MyRow.Item("grdEvtReportCol8").ToString.Trim()
                    grdEvtReportCol(9) = MyRow.Item("grdEvtReportCol9").ToString.Trim()
                    grdEvtReportCol(10) = MyRow.Item("grdEvtReportCol10").ToString.Trim()
                    grdEvtReportCol(11) = MyRow.Item("grdEvtReportCol11").ToString.Trim()
                    grdEvtReportCol(12) = MyRow.Item("grdEvtReportCol12").ToString.Trim()
                    grdEvtReportCol(13) = MyRow.Item("grdEvtReportCol13").ToString.Trim()
                    grdEvtReportCol(14) = MyRow.Item("grdEvtReportCol14").ToString.Trim()

                    tabCardHolderReport.Text = MyRow.Item("tabCardHolderReport").ToString.Trim()
                    grCHReportCondition.Text = MyRow.Item("grCHReportCondition").ToString.Trim()
                    lblCHReportID.Text = MyRow.Item("lblCHReportID").ToString.Trim()
                    lblCHReportName.Text = MyRow.Item("lblCHReportName").ToString.Trim()
                    lblCHReportCardNo.Text = MyRow.Item("lblCHReportCardNo").ToString.Trim()
                    grCHReportOption.Text = MyRow.Item("grCHReportOption").ToString.Trim()
                    grCHReportCardholder.Text = MyRow.Item("grCHReportCardholder").ToString.Trim()
                    lblCHReportCompany.Text = MyRow.Item("lblCHReportCompany").ToString.Trim()
                    lblCHReportDepartment.Text = MyRow.Item("lblCHReportDepartment").ToString.Trim()
                    lblCHReportCardholder.Text = MyRow.Item("lblCHReportCardholder").ToString.Trim()
                    grCHReportAccessRight.Text = MyRow.Item("grCHReportAccessRight").ToString.Trim()
                    grCHreportRegistration.Text = MyRow.Item("grCHreportRegistration").ToString.Trim()
                    grCHReportExpiration.Text = MyRow.Item("grCHReportExpiration").ToString.Trim()

                    btCHReportPreview.Text = MyRow.Item("btCHReportPreview").ToString.Trim()
                    btCHReportReport.Text = MyRow.Item("btCHReportReport").ToString.Trim()
                    ' Three separate header arrays for the cardholder report are filled from their
                    ' own key sets: normal columns 1 to 10, private columns 1 to 5 and access card
                    ' columns 1 to 9.
                    grdCHReportNormalCol(1) = MyRow.Item("grdCHReportNormalCol1").ToString.Trim()
                    grdCHReportNormalCol(2) = MyRow.Item("grdCHReportNormalCol2").ToString.Trim()
                    grdCHReportNormalCol(3) = MyRow.Item("grdCHReportNormalCol3").ToString.Trim()
                    grdCHReportNormalCol(4) = MyRow.Item("grdCHReportNormalCol4").ToString.Trim()
                    grdCHReportNormalCol(5) = MyRow.Item("grdCHReportNormalCol5").ToString.Trim()
                    grdCHReportNormalCol(6) = MyRow.Item("grdCHReportNormalCol6").ToString.Trim()
                    grdCHReportNormalCol(7) = MyRow.Item("grdCHReportNormalCol7").ToString.Trim()
                    grdCHReportNormalCol(8) = MyRow.Item("grdCHReportNormalCol8").ToString.Trim()
                    grdCHReportNormalCol(9) = MyRow.Item("grdCHReportNormalCol9").ToString.Trim()
                    grdCHReportNormalCol(10) = MyRow.Item("grdCHReportNormalCol10").ToString.Trim()

                    grdCHReportPrivateCol(1) = MyRow.Item("grdCHReportPrivateCol1").ToString.Trim()
                    grdCHReportPrivateCol(2) = MyRow.Item("grdCHReportPrivateCol2").ToString.Trim()
                    grdCHReportPrivateCol(3) = MyRow.Item("grdCHReportPrivateCol3").ToString.Trim()
                    grdCHReportPrivateCol(4) = MyRow.Item("grdCHReportPrivateCol4").ToString.Trim()
                    grdCHReportPrivateCol(5) = MyRow.Item("grdCHReportPrivateCol5").ToString.Trim()

                    grdCHReportAccessCardCol(1) = MyRow.Item("grdCHReportAccessCardCol1").ToString.Trim()
                    grdCHReportAccessCardCol(2) = MyRow.Item("grdCHReportAccessCardCol2").ToString.Trim()
                    grdCHReportAccessCardCol(3) = MyRow.Item("grdCHReportAccessCardCol3").ToString.Trim()
                    grdCHReportAccessCardCol(4) = MyRow.Item("grdCHReportAccessCardCol4").ToString.Trim()
                    grdCHReportAccessCardCol(5) = MyRow.Item("grdCHReportAccessCardCol5").ToString.Trim()
                    grdCHReportAccessCardCol(6) = MyRow.Item("grdCHReportAccessCardCol6").ToString.Trim()
                    grdCHReportAccessCardCol(7) = MyRow.Item("grdCHReportAccessCardCol7").ToString.Trim()
                    grdCHReportAccessCardCol(8) = MyRow.Item("grdCHReportAccessCardCol8").ToString.Trim()
                    grdCHReportAccessCardCol(9) = MyRow.Item("grdCHReportAccessCardCol9").ToString.Trim()


                    tabAccessibilityReport.Text = MyRow.Item("tabAccessibilityReport").ToString.Trim()
                    ' The accessibility tab has no keys of its own for its condition, option and
                    ' cardholder captions, so it reuses the cardholder report keys. Editing one of
                    ' those XML values changes both tabs.
                    grAAReportCondition.Text = MyRow.Item("grCHReportCondition").ToString.Trim()
                    lblAAReportID.Text = MyRow.Item("lblCHReportID").ToString.Trim()
                    lblAAReportName.Text = MyRow.Item("lblCHReportName").ToString.Trim()
                    lblAAReportCardNo.Text = MyRow.Item("lblCHReportCardNo").ToString.Trim()
                    grAAReportOption.Text = MyRow.Item("grCHReportOption").ToString.Trim()
                    grAAReportCardholder.Text = MyRow.Item("grCHReportCardholder").ToString.Trim()
                    lblAAReportCompany.Text = MyRow.Item("lblCHReportCompany").ToString.Trim()
                    lblAAReportDepartment.Text = MyRow.Item("lblCHReportDepartment").ToString.Trim()
                    lblAAReportCardHolder.Text = MyRow.Item("lblCHReportCardholder").ToString.Trim()
                    ' The door group and location labels likewise reuse the event report's door
                    ' and location keys.
                    grAAReportDoor.Text = MyRow.Item("grEvtReportDoorDevice").ToString.Trim()
                    lbAAReportLocationArea.Text = MyRow.Item("lbEvtReportLocationArea").ToString.Trim()
                    lbAAReportLocationFloor.Text = MyRow.Item("lbEvtReportLocationFloor").ToString.Trim()
                    lbAAReportDoor.Text = MyRow.Item("lbEvtReportDoorDevice").ToString.Trim()

                    ' The preview and report buttons reuse the cardholder report's button texts.
                    btAAReportPreview.Text = MyRow.Item("btCHReportPreview").ToString.Trim()
                    btAAReportReport.Text = MyRow.Item("btCHReportReport").ToString.Trim()
                    ' Unlike the captions above, the grid headers for this tab come from their own
                    ' key families: five cardholder, six card and four door columns.
                    grdADReportCardHolderCol(1) = MyRow.Item("grdADReportCardHolderCol1").ToString.Trim()
                    grdADReportCardHolderCol(2) = MyRow.Item("grdADReportCardHolderCol2").ToString.Trim()
                    grdADReportCardHolderCol(3) = MyRow.Item("grdADReportCardHolderCol3").ToString.Trim()
                    grdADReportCardHolderCol(4) = MyRow.Item("grdADReportCardHolderCol4").ToString.Trim()
                    grdADReportCardHolderCol(5) = MyRow.Item("grdADReportCardHolderCol5").ToString.Trim()

                    grdADReportCardCol(1) = MyRow.Item("grdADReportCardCol1").ToString.Trim()
                    grdADReportCardCol(2) = MyRow.Item("grdADReportCardCol2").ToString.Trim()
                    grdADReportCardCol(3) = MyRow.Item("grdADReportCardCol3").ToString.Trim()
                    grdADReportCardCol(4) = MyRow.Item("grdADReportCardCol4").ToString.Trim()
                    grdADReportCardCol(5) = MyRow.Item("grdADReportCardCol5").ToString.Trim()
                    grdADReportCardCol(6) = MyRow.Item("grdADReportCardCol6").ToString.Trim()

                    grdADReportDoorCol(1) = MyRow.Item("grdADReportDoorCol1").ToString.Trim()
                    grdADReportDoorCol(2) = MyRow.Item("grdADReportDoorCol2").ToString.Trim()
                    grdADReportDoorCol(3) = MyRow.Item("grdADReportDoorCol3").ToString.Trim()
                    grdADReportDoorCol(4) = MyRow.Item("grdADReportDoorCol4").ToString.Trim()

                    ' A second set of header arrays, three door and eight cardholder columns, is
                    ' loaded from separate keys in the same table.
                    grdACReportDoorCol(1) = MyRow.Item("grdACReportDoorCol1").ToString.Trim()
                    grdACReportDoorCol(2) = MyRow.Item("grdACReportDoorCol2").ToString.Trim()
                    grdACReportDoorCol(3) = MyRow.Item("grdACReportDoorCol3").ToString.Trim()

                    grdACReportCardHolderCol(1) = MyRow.Item("grdACReportCardHolderCol1").ToString.Trim()
                    grdACReportCardHolderCol(2) = MyRow.Item("grdACReportCardHolderCol2").ToString.Trim()
                    grdACReportCardHolderCol(3) = MyRow.Item("grdACReportCardHolderCol3").ToString.Trim()
                    grdACReportCardHolderCol(4) = MyRow.Item("grdACReportCardHolderCol4").ToString.Trim()
                    grdACReportCardHolderCol(5) = MyRow.Item("grdACReportCardHolderCol5").ToString.Trim()
                    grdACReportCardHolderCol(6) = MyRow.Item("grdACReportCardHolderCol6").ToString.Trim()
                    grdACReportCardHolderCol(7) = MyRow.Item("grdACReportCardHolderCol7").ToString.Trim()
                    grdACReportCardHolderCol(8) = MyRow.Item("grdACReportCardHolderCol8").ToString.Trim()


                    ' Only the tab caption is set under this key. The log report group, date
                    ' labels and buttons that follow take their text from their own keys.
                    tabAppConnReport.Text = MyRow.Item("tabAppConnReport").ToString.Trim()

                    grLogReportOption.Text = MyRow.Item("grLogReportOption").ToString.Trim()
                    grLogReportDate.Text = MyRow.Item("grLogReportDate").ToString.Trim()
                    lbLogReportStartDate.Text = MyRow.Item("lbLogReportStartDate").ToString.Trim()
                    lbLogReportEndDate.Text = MyRow.Item("lbLogReportEndDate").ToString.Trim()

                    btnAppUserMngtPreview.Text = MyRow.Item("btnAppUserMngtPreview").ToString.Trim()
                    btnAppUserMngtReport.Text = MyRow.Item("btnAppUserMngtReport").ToString.Trim()
                    ' Two log grids get headers here: six connection log columns and nine user
                    ' management log columns, both indexed from 1.
                    grdAppConnLogCol(1) = MyRow.Item("grdAppConnLogCol1").ToString.Trim()
                    grdAppConnLogCol(2) = MyRow.Item("grdAppConnLogCol2").ToString.Trim()
                    grdAppConnLogCol(3) = MyRow.Item("grdAppConnLogCol3").ToString.Trim()
                    grdAppConnLogCol(4) = MyRow.Item("grdAppConnLogCol4").ToString.Trim()
                    grdAppConnLogCol(5) = MyRow.Item("grdAppConnLogCol5").ToString.Trim()
                    grdAppConnLogCol(6) = MyRow.Item("grdAppConnLogCol6").ToString.Trim()

                    grdUserMngtLogCol(1) = MyRow.Item("grdUserMngtLogCol1").ToString.Trim()
                    grdUserMngtLogCol(2) = MyRow.Item("grdUserMngtLogCol2").ToString.Trim()
                    grdUserMngtLogCol(3) = MyRow.Item("grdUserMngtLogCol3").ToString.Trim()
                    grdUserMngtLogCol(4) = MyRow.Item("grdUserMngtLogCol4").ToString.Trim()
                    grdUserMngtLogCol(5) = MyRow.Item("grdUserMngtLogCol5").ToString.Trim()
                    grdUserMngtLogCol(6) = MyRow.Item("grdUserMngtLogCol6").ToString.Trim()
                    grdUserMngtLogCol(7) = MyRow.Item("grdUserMngtLogCol7").ToString.Trim()
                    grdUserMngtLogCol(8) = MyRow.Item("grdUserMngtLogCol8").ToString.Trim()
                    grdUserMngtLogCol(9) = MyRow.Item("grdUserMngtLogCol9").ToString.Trim()

                ElseIf MyDT.TableName = "ReportFormMessage" Then
                    ' Message texts go into fields rather than onto controls, so other code can
                    ' show them as needed.
                    msg0001 = MyRow.Item("msg0001").ToString.Trim()
                    msg0002 = MyRow.Item("msg0002").ToString.Trim()
                    msg0011 = MyRow.Item("msg0011").ToString.Trim()
                    msg0021 = MyRow.Item("msg0021").ToString.Trim()
                    msg0101 = MyRow.Item("msg0101").ToString.Trim()
                    msg0102 = MyRow.Item("msg0102").ToString.Trim()
                    msg0103 = MyRow.Item("msg0103").ToString.Trim()

                ElseIf MyDT.TableName = "CommonItem" Then
                    ' The CommonItem block must assign cit0013 and cit0014 before the loops below,
                    ' because those loops use them as prefixes. Moving the loops above these lines
                    ' would build the lists with whatever the fields held before.
                    citAll = MyRow.Item("All").ToString.Trim()
                    itmDisable = MyRow.Item("Disable").ToString.Trim()
                    itmEnable = MyRow.Item("Enable").ToString.Trim()

                    ' These fields are read from columns with plain names (Controller, Door,
                    ' Reader, Input, Output), not numbered keys.
                    cit0011 = MyRow.Item("Controller").ToString.Trim()
                    cit0012 = MyRow.Item("Door").ToString.Trim()
                    cit0013 = MyRow.Item("Reader").ToString.Trim()
                    cit0014 = MyRow.Item("Input").ToString.Trim()
                    cit0015 = MyRow.Item("Output").ToString.Trim()

                    itmse00 = MyRow.Item("itmse00").ToString.Trim()
                    itmse01 = MyRow.Item("itmse01").ToString.Trim()
                    itmse02 = MyRow.Item("itmse02").ToString.Trim()
                    itmse50 = MyRow.Item("itmse50").ToString.Trim()
                    itmse51 = MyRow.Item("itmse51").ToString.Trim()
                    itmse52 = MyRow.Item("itmse52").ToString.Trim()
                    itmse53 = MyRow.Item("itmse53").ToString.Trim()
                    itmse54 = MyRow.Item("itmse54").ToString.Trim()
                    itmse55 = MyRow.Item("itmse55").ToString.Trim()
                    itmse56 = MyRow.Item("itmse56").ToString.Trim()
                    itmse70 = MyRow.Item("itmse70").ToString.Trim()

                    ' Format pads the index to two digits, so index 5 reads column "itmre05" and
                    ' index 48 reads "itmre48". Each entry is the reader text, a dash and the
                    ' column value. For example, a reader text of "R" and a value of "Open" gives
                    ' "R-Open". These values are not trimmed, unlike the ones above.
                    For intIdx = 0 To 42
                        itmre(intIdx) = cit0013 & "-" & MyRow.Item("itmre" & Format(intIdx, "00"))
                    Next

                    ' Only indices 48 and 49 are added after 42, so slots 43 to 47 are not filled
                    ' by this method. The array must reach index 49.
                    For intIdx = 48 To 49
                        itmre(intIdx) = cit0013 & "-" & MyRow.Item("itmre" & Format(intIdx, "00"))
                    Next

                    ' Eight input entries are built from columns itmie00 to itmie07 with a "-4-"
                    ' infix. For example, an input text of "In" and an itmie01 value of "On" give
                    ' "In-4-On" in slot 1.
                    For intIdx = 0 To 7
                        itmie4(intIdx) = cit0014 & "-4-" & MyRow.Item("itmie" & Format(intIdx, "00"))
                    Next

                    ' This loop reads the same itmie00 and itmie01 columns as the first two
                    ' entries above, with a "-2-" infix instead. So itmie2(1) would be "In-2-On"
                    ' for the same values.
                    For intIdx = 0 To 1
                        itmie2(intIdx) = cit0014 & "-2-" & MyRow.Item("itmie" & Format(intIdx, "00"))
                    Next

                ElseIf MyDT.TableName = "ReportFormItem" Then
                    ' Report item texts are copied one to one from their own column names into
                    ' fields of the same names.
                    itm0401 = MyRow.Item("itm0401").ToString.Trim()
                    itm0402 = MyRow.Item("itm0402").ToString.Trim()
                    itm0403 = MyRow.Item("itm0403").ToString.Trim()
                    itm0404 = MyRow.Item("itm0404").ToString.Trim()
                    itm0501 = MyRow.Item("itm0501").ToString.Trim()
                    itm0502 = MyRow.Item("itm0502").ToString.Trim()
                    itm0601 = MyRow.Item("itm0601").ToString.Trim()
                    itm0602 = MyRow.Item("itm0602").ToString.Trim()
                    itm0701 = MyRow.Item("itm0701").ToString.Trim()
                    itm0702 = MyRow.Item("itm0702").ToString.Trim()

                ElseIf MyDT.TableName = "SetupFormItem" Then
                    ' Only one value is taken from the setup form's table.
                    itm1003 = MyRow.Item("itm1003").ToString.Trim()

                ElseIf MyDT.TableName = "CardHolderFormItem" Then
                    ' Nine cardholder item texts are loaded, from itm0050 to itm0058.
                    itm0050 = MyRow.Item("itm0050").ToString.Trim()
                    itm0051 = MyRow.Item("itm0051").ToString.Trim()
                    itm0052 = MyRow.Item("itm0052").ToString.Trim()
                    itm0053 = MyRow.Item("itm0053").ToString.Trim()
                    itm0054 = MyRow.Item("itm0054").ToString.Trim()
                    itm0055 = MyRow.Item("itm0055").ToString.Trim()
                    itm0056 = MyRow.Item("itm0056").ToString.Trim()
                    itm0057 = MyRow.Item("itm0057").ToString.Trim()
                    itm0058 = MyRow.Item("itm0058").ToString.Trim()

                ElseIf MyDT.TableName = "commonMessage" Then
                    ' These shared messages include the permission-denied text along with the
                    ' numbered 09xx messages.
                    msgUserPermissionDeny = MyRow.Item("msgUserPermissionDeny").ToString.Trim()
                    msg0901 = MyRow.Item("msg0901").ToString.Trim()
                    msg0902 = MyRow.Item("msg0902").ToString.Trim()
                    msg0903 = MyRow.Item("msg0903").ToString.Trim()
                    msg0904 = MyRow.Item("msg0904").ToString.Trim()
                    msg0905 = MyRow.Item("msg0905").ToString.Trim()
                ElseIf MyDT.TableName = "SetupFormMessage" Then
                    ' Only one message is taken from the setup form's message table.
                    msg0202 = MyRow.Item("msg0202").ToString.Trim()
                ElseIf MyDT.TableName = "LoginForm" Then
                    ' One login form value, tabDatabase, supplies both the database group caption
                    ' and its label.
                    grEvtReportDatabase.Text = MyRow.Item("tabDatabase").ToString.Trim()
                    lbEvtReportDatabase.Text = MyRow.Item("tabDatabase").ToString.Trim()

                End If

            Next

        Next

        ' This ends the update begun before the loops, and the layout is recalculated once with
        ' all new captions in place.
        Me.LayoutControlReport.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    '-------------------------------------------------------------------------------------------------------------------
    Private Sub LoadAllItemList()


        ' The four list loaders run in this fixed order inside a single layout update, so their
        ' control changes produce one layout pass. An exception from any loader skips the loaders
        ' after it and skips EndUpdate.
        Me.LayoutControlReport.BeginUpdate()

        LoadEventReportItemList()
        LoadCardHolderReportItemList()
        LoadAccessibleAllowedReportItemList()
        LoadLoginLogoutCardholderMngtLogItemList()

        ' Closes the update opened above and lets the layout apply all list changes at once.
        Me.LayoutControlReport.EndUpdate()
    End Sub

End Class
