' Localizes the meal management form from an XML language file and fills its pick lists from the
' database. LoadLanguageXml copies each translated string either straight into a control caption
' or into form fields that hold grid headers, messages and list item names. LoadAllItemList then
' builds the meal type, reader area, meal type check and company lists from those item fields plus
' database queries, so the language file has to be loaded first for the lists to show translated
' text. Loading the meal types also rewrites the meal type names stored in Meal_Management_Info,
' so stored rows carry the current language's names.
Imports System.Data.OleDb
Imports CyteTecon

Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "--Language--"

    ''' <summary>
    ''' Reads the language file and handles each row by its table's name. A MealManagementForm row
    ''' sets captions directly, while the other tables only fill string fields read by later code.
    ''' Every column named in a branch must exist in that row, since the DataRow indexer throws for
    ''' an unknown column name. If a table holds several rows, each overwrites the same fields, so
    ''' the last row wins; tables with any other name are skipped.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)

        Dim strPath As String = ""
        Dim dsLanguageProperty As New DataSet
        Dim dtLanguageProperty As New DataTable
        Dim rowAmount As Integer = 0

        ' The file is looked up beside the executable: "English.xml" becomes the startup folder
        ' followed by "/English.xml".
        strPath = Application.StartupPath + "/" + strLanguageFile

        dsLanguageProperty = XmlHelper.ReadXMLFile(strPath)
        ' The wait cursor is shown only after the file has been read, and it is set back to the
        ' default once both loops finish.
        Cursor.Current = Cursors.WaitCursor

        For Each dtLanguageProperty In dsLanguageProperty.Tables

            For Each drwLanguageProperty As DataRow In dtLanguageProperty.Rows

                ' Get Language Character
                If dtLanguageProperty.TableName = "MealManagementForm" Then
                    ' Every value is trimmed, so whitespace around the XML text never reaches a
                    ' caption or a field.
                    lbMealsTitle.Text = drwLanguageProperty("lbMealManagementTitle").ToString.Trim
                    lkExit.Text = drwLanguageProperty("lkExit").ToString.Trim
                    lkLogout.Text = drwLanguageProperty("lkLogout").ToString.Trim


                    tabMealReport.Text = drwLanguageProperty("tabMealReport").ToString.Trim
                    grpSearchCriteria.Text = drwLanguageProperty("grpSearchCriteria").ToString.Trim
                    lblStartDate.Text = drwLanguageProperty("lblStartDate").ToString.Trim
                    lblEndDate.Text = drwLanguageProperty("lblEndDate").ToString.Trim
                    lblReportType.Text = drwLanguageProperty("lblReportType").ToString.Trim
                    grpMealType.Text = drwLanguageProperty("grpMealType").ToString.Trim
                    lblCriteria.Text = drwLanguageProperty("lblCriteria").ToString.Trim
                    btEvtReportPreview.Text = drwLanguageProperty("btEvtReportPreview").ToString.Trim
                    btEvtReportReport.Text = drwLanguageProperty("btEvtReportReport").ToString.Trim

                    tabMealManagementReader.Text = drwLanguageProperty("tabMealManagementReader").ToString.Trim
                    grpMealMngtReader.Text = drwLanguageProperty("grpMealMngtReader").ToString.Trim
                    lblMngtReaderArea.Text = drwLanguageProperty("lblMngtReaderArea").ToString.Trim
                    lblMngtReaderFloor.Text = drwLanguageProperty("lblMngtReaderFloor").ToString.Trim
                    lblMngtReader.Text = drwLanguageProperty("lblMngtReader").ToString.Trim
                    lblMngtReaderMealType.Text = drwLanguageProperty("lblMngtReaderMealType").ToString.Trim
                    lblMngtReaderUnitPrice.Text = drwLanguageProperty("lblMngtReaderUnitPrice").ToString.Trim
                    lblMngtReaderStartTime.Text = drwLanguageProperty("lblMngtReaderStartTime").ToString.Trim
                    lblMngtReaderEndTime.Text = drwLanguageProperty("lblMngtReaderEndTime").ToString.Trim
                    btMealMngtReaderAdd.Text = drwLanguageProperty("btMealMngtReaderAdd").ToString.Trim
                    btMealMngtReaderRemove.Text = drwLanguageProperty("btMealMngtReaderRemove").ToString.Trim
                    lblMealManagementReaderList.Text = drwLanguageProperty("lblMealManagementReaderList").ToString.Trim

                    ' Read Reader Grid
                    grd0101 = drwLanguageProperty("grd0101").ToString.Trim
                    ' Of the header strings stored from here on, only grd1101 to grd1103 are
                    ' applied to a grid within this method.
                    grd0102 = drwLanguageProperty("grd0102").ToString.Trim
                    grd0103 = drwLanguageProperty("grd0103").ToString.Trim
                    grd0104 = drwLanguageProperty("grd0104").ToString.Trim

                    ' Meal Report By Date Grid
                    grd1101 = drwLanguageProperty("grd1101").ToString.Trim
                    grd1102 = drwLanguageProperty("grd1102").ToString.Trim
                    grd1103 = drwLanguageProperty("grd1103").ToString.Trim

                    ' Meal Report By EntryTime Grid
                    grd1111 = drwLanguageProperty("grd1111").ToString.Trim
                    grd1112 = drwLanguageProperty("grd1112").ToString.Trim
                    grd1113 = drwLanguageProperty("grd1113").ToString.Trim

                    ' Meal Report By Accumulate Grid
                    grd1121 = drwLanguageProperty("grd1121").ToString.Trim
                    grd1122 = drwLanguageProperty("grd1122").ToString.Trim
                    grd1123 = drwLanguageProperty("grd1123").ToString.Trim

                    ' Meal Report By Company Grid
                    grd1201 = drwLanguageProperty("grd1201").ToString.Trim
                    grd1202 = drwLanguageProperty("grd1202").ToString.Trim
                    grd1203 = drwLanguageProperty("grd1203").ToString.Trim

                    ' Meal Management By All Department Grid
                    grd1211 = drwLanguageProperty("grd1211").ToString.Trim
                    grd1212 = drwLanguageProperty("grd1212").ToString.Trim
                    grd1213 = drwLanguageProperty("grd1213").ToString.Trim
                    grd1214 = drwLanguageProperty("grd1214").ToString.Trim
                    grd1215 = drwLanguageProperty("grd1215").ToString.Trim
                    grd1216 = drwLanguageProperty("grd1216").ToString.Trim
                    grd1217 = drwLanguageProperty("grd1217").ToString.Trim

                    ' Meal Management By Department Grid
                    grd1221 = drwLanguageProperty("grd1221").ToString.Trim
                    grd1222 = drwLanguageProperty("grd1222").ToString.Trim
                    grd1223 = drwLanguageProperty("grd1223").ToString.Trim

                    ' Meal Management By All CardHolder Grid
                    grd1301 = drwLanguageProperty("grd1301").ToString.Trim
                    grd1302 = drwLanguageProperty("grd1302").ToString.Trim
                    grd1303 = drwLanguageProperty("grd1303").ToString.Trim
                    grd1311 = drwLanguageProperty("grd1311").ToString.Trim
                    grd1312 = drwLanguageProperty("grd1312").ToString.Trim
                    grd1313 = drwLanguageProperty("grd1313").ToString.Trim
                    grd1314 = drwLanguageProperty("grd1314").ToString.Trim
                    grd1315 = drwLanguageProperty("grd1315").ToString.Trim
                    grd1316 = drwLanguageProperty("grd1316").ToString.Trim
                    grd1317 = drwLanguageProperty("grd1317").ToString.Trim

                    ' Meal Management By CardHolder Grid
                    grd1321 = drwLanguageProperty("grd1321").ToString.Trim
                    grd1322 = drwLanguageProperty("grd1322").ToString.Trim
                    grd1323 = drwLanguageProperty("grd1323").ToString.Trim
                    grd1324 = drwLanguageProperty("grd1324").ToString.Trim

                    ' Meal Management by Company By All Department Grid
                    grd1401 = drwLanguageProperty("grd1401").ToString.Trim
                    grd1402 = drwLanguageProperty("grd1402").ToString.Trim
                    grd1403 = drwLanguageProperty("grd1403").ToString.Trim
                    grd1411 = drwLanguageProperty("grd1411").ToString.Trim
                    grd1412 = drwLanguageProperty("grd1412").ToString.Trim
                    grd1413 = drwLanguageProperty("grd1413").ToString.Trim

                    ' Meal Management by Company By Department Grid
                    grd1421 = drwLanguageProperty("grd1421").ToString.Trim
                    grd1422 = drwLanguageProperty("grd1422").ToString.Trim
                    grd1423 = drwLanguageProperty("grd1423").ToString.Trim

                    ' Only the by-date grid gets its headers here: columns 0, 1 and 2 take
                    ' grd1101, grd1102 and grd1103, so that view needs at least three columns.
                    ' BeginUpdate and EndUpdate hold off repainting until all captions are set,
                    ' and BestFitColumns then sizes the columns to fit the new texts.
                    gvMealReportByDate1.BeginUpdate()
                    With gvMealReportByDate1
                        .Columns(0).Caption = grd1101
                        .Columns(1).Caption = grd1102
                        .Columns(2).Caption = grd1103
                        .BestFitColumns()
                    End With
                    gvMealReportByDate1.EndUpdate()

                ElseIf dtLanguageProperty.TableName = "MealManagementMessage" Then
                    ' These message strings are only stored; nothing in this file reads them.
                    msg0001 = drwLanguageProperty("msg0001").ToString.Trim
                    msg0002 = drwLanguageProperty("msg0002").ToString.Trim
                    msg0004 = drwLanguageProperty("msg0004").ToString.Trim
                    msg0005 = drwLanguageProperty("msg0005").ToString.Trim
                    msg0006 = drwLanguageProperty("msg0006").ToString.Trim
                    msg0011 = drwLanguageProperty("msg0011").ToString.Trim
                    msg0021 = drwLanguageProperty("msg0021").ToString.Trim
                    msg0101 = drwLanguageProperty("msg0101").ToString.Trim
                    msg0102 = drwLanguageProperty("msg0102").ToString.Trim

                ElseIf dtLanguageProperty.TableName = "MealManagementItem" Then
                    ' itm0100 to itm0105 name meal types 0 to 5 in that order, which
                    ' LoadMealTypeList and LoadMealReportItemList both depend on. itm1201 to
                    ' itm1204 caption the four report type options.
                    itm0100 = drwLanguageProperty("itm0100").ToString.Trim
                    itm0101 = drwLanguageProperty("itm0101").ToString.Trim
                    itm0102 = drwLanguageProperty("itm0102").ToString.Trim
                    itm0103 = drwLanguageProperty("itm0103").ToString.Trim
                    itm0104 = drwLanguageProperty("itm0104").ToString.Trim
                    itm0105 = drwLanguageProperty("itm0105").ToString.Trim
                    itm1201 = drwLanguageProperty("itm1201").ToString.Trim
                    itm1202 = drwLanguageProperty("itm1202").ToString.Trim
                    itm1203 = drwLanguageProperty("itm1203").ToString.Trim
                    itm1204 = drwLanguageProperty("itm1204").ToString.Trim

                ElseIf dtLanguageProperty.TableName = "CommonItem" Then
                    ' These columns have plain-word names, unlike the coded names in the other
                    ' tables. citAll becomes the first entry of both the meal type and the company
                    ' check lists.
                    citAll = drwLanguageProperty("All").ToString.Trim
                    itmDisable = drwLanguageProperty("Disable").ToString.Trim
                    itmEnable = drwLanguageProperty("Enable").ToString.Trim

                    cit0011 = drwLanguageProperty("Controller").ToString.Trim
                    cit0012 = drwLanguageProperty("Door").ToString.Trim
                    cit0013 = drwLanguageProperty("Reader").ToString.Trim
                    cit0014 = drwLanguageProperty("Input").ToString.Trim
                    cit0015 = drwLanguageProperty("Output").ToString.Trim

                ElseIf dtLanguageProperty.TableName = "SetupFormItem" Then
                    itm1003 = drwLanguageProperty("itm1003").ToString.Trim

                ElseIf dtLanguageProperty.TableName = "CardHolderFormItem" Then

                ElseIf dtLanguageProperty.TableName = "commonMessage" Then
                    msgUserPermissionDeny = drwLanguageProperty("msgUserPermissionDeny").ToString.Trim
                    msg0901 = drwLanguageProperty("msg0901").ToString.Trim
                    msg0902 = drwLanguageProperty("msg0902").ToString.Trim
                    msg0903 = drwLanguageProperty("msg0903").ToString.Trim
                    msg0904 = drwLanguageProperty("msg0904").ToString.Trim
                    msg0905 = drwLanguageProperty("msg0905").ToString.Trim

                ElseIf dtLanguageProperty.TableName = "SetupFormMessage" Then
                    msg0202 = drwLanguageProperty("msg0202").ToString.Trim

                End If

            Next

        Next
        Cursor.Current = Cursors.Default

    End Sub

#End Region

    ''' <summary>
    ''' Fills every pick list on the form in a fixed order inside one layout update, so the layout
    ''' is recalculated only once, at the end.
    ''' </summary>
    Private Sub LoadAllItemList()

        ' LoadMealReportItemList refills clbMealCompany and clears the department list before the
        ' two ItemCheck handlers run. Those handlers are called with Nothing for both the sender
        ' and the event arguments, so they see the freshly loaded lists and must work without an
        ' event object.
        LayoutControlMeals.BeginUpdate()

        ' Load Meal Type list 
        Call LoadMealTypeList()

        ' Load Reader Area list 
        Call LoadReaderAreaList()

        ' Load Meal Report Item list 
        Call LoadMealReportItemList()

        ' Load Meal Company list  
        Call clbMealCompany_ItemCheck(Nothing, Nothing)

        ' Load Meal Department list  
        Call clbMealDepartment_ItemCheck(Nothing, Nothing)

        LayoutControlMeals.EndUpdate()

    End Sub

    ''' <summary>
    ''' Rebuilds the meal type combo so that item index n is meal type code n, for n from 0 to 5. It
    ''' then writes the same translated names into Meal_Management_Info, so rows stored with each
    ''' code carry the name in the current language.
    ''' </summary>
    Private Sub LoadMealTypeList()
        cbeMngtReaderMealType.Properties.Items.Clear()
        ' Clearing first means repeated calls never add duplicate entries.
        cbeMngtReaderMealType.Properties.Items.Add(itm0100)
        cbeMngtReaderMealType.Properties.Items.Add(itm0101)
        cbeMngtReaderMealType.Properties.Items.Add(itm0102)
        cbeMngtReaderMealType.Properties.Items.Add(itm0103)
        cbeMngtReaderMealType.Properties.Items.Add(itm0104)
        cbeMngtReaderMealType.Properties.Items.Add(itm0105)

        ' Each name is placed inside a Unicode N'...' string literal with its single quotes
        ' doubled, so a name such as Chef's Lunch is sent as N'Chef''s Lunch'. MealType is
        ' compared as text, '0' to '5'.
        Dim sSqlCmd As String = "UPDATE Meal_Management_Info"
        sSqlCmd = sSqlCmd & " SET MealTypeName = N'" & Replace(itm0100, "'", "''") & "'"
        sSqlCmd = sSqlCmd & " WHERE MealType = '0'"
        ' Six separate statements run one after another. Each one updates every row with that
        ' code, and a code that has no rows is simply left unchanged.
        DatabaseHelper.cmdExcuteNonQuery(sSqlCmd)

        sSqlCmd = "UPDATE Meal_Management_Info"
        sSqlCmd = sSqlCmd & " SET MealTypeName = N'" & Replace(itm0101, "'", "''") & "'"
        sSqlCmd = sSqlCmd & " WHERE MealType = '1'"
        DatabaseHelper.cmdExcuteNonQuery(sSqlCmd)

        sSqlCmd = "UPDATE Meal_Management_Info"
        sSqlCmd = sSqlCmd & " SET MealTypeName = N'" & Replace(itm0102, "'", "''") & "'"
        sSqlCmd = sSqlCmd & " WHERE MealType = '2'"
        DatabaseHelper.cmdExcuteNonQuery(sSqlCmd)

        sSqlCmd = "UPDATE Meal_Management_Info"
        sSqlCmd = sSqlCmd & " SET MealTypeName = N'" & Replace(itm0103, "'", "''") & "'"
        sSqlCmd = sSqlCmd & " WHERE MealType = '3'"
        DatabaseHelper.cmdExcuteNonQuery(sSqlCmd)

        sSqlCmd = "UPDATE Meal_Management_Info"
        sSqlCmd = sSqlCmd & " SET MealTypeName = N'" & Replace(itm0104, "'", "''") & "'"
        sSqlCmd = sSqlCmd & " WHERE MealType = '4'"
        DatabaseHelper.cmdExcuteNonQuery(sSqlCmd)

        sSqlCmd = "UPDATE Meal_Management_Info"
        sSqlCmd = sSqlCmd & " SET MealTypeName = N'" & Replace(itm0105, "'", "''") & "'"
        sSqlCmd = sSqlCmd & " WHERE MealType = '5'"
        DatabaseHelper.cmdExcuteNonQuery(sSqlCmd)

    End Sub

    ''' <summary>
    ''' Fills the area combo with the distinct location areas of doors that have a matching reader
    ''' row, whether as entry reader or as exit reader.
    ''' </summary>
    Private Sub LoadReaderAreaList()

        Dim drwReader As OleDbDataReader
        Dim strSqlCmd As String = ""

        cbeMngtReaderArea.Properties.Items.Clear()
        ' The blank first item lets the user choose no area, so index 0 is never a real area.
        cbeMngtReaderArea.Properties.Items.Add("")

        strSqlCmd = ""
        ' Each half joins readers to doors on SystemWorkID, on DeviceID and on the reader ID. The
        ' first half matches it against DoorEntryReader and the second against DoorExitReader.
        ' UNION also merges areas found by both halves, and the final ORDER BY sorts the combined
        ' result.
        strSqlCmd = strSqlCmd & " SELECT DISTINCT System_Device_Door.DoorLocationArea"
        strSqlCmd = strSqlCmd & " FROM System_Device_Reader INNER JOIN"
        strSqlCmd = strSqlCmd & "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSqlCmd = strSqlCmd & "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID And System_Device_Reader.ReaderID = System_Device_Door.DoorEntryReader"
        strSqlCmd = strSqlCmd & " UNION"
        strSqlCmd = strSqlCmd & " SELECT DISTINCT System_Device_Door.DoorLocationArea"
        strSqlCmd = strSqlCmd & " FROM System_Device_Reader INNER JOIN"
        strSqlCmd = strSqlCmd & "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSqlCmd = strSqlCmd & "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID And System_Device_Reader.ReaderID = System_Device_Door.DoorExitReader"
        strSqlCmd = strSqlCmd & " ORDER BY DoorLocationArea"

        drwReader = DatabaseHelper.cmdExcuteReader(strSqlCmd)

        ' If the helper returns Nothing, only the blank item remains. A NULL area reads as an
        ' empty string through DBNull's ToString, which adds a second blank entry.
        If drwReader IsNot Nothing Then

            While drwReader.Read
                cbeMngtReaderArea.Properties.Items.Add(drwReader.Item(0).ToString)
            End While

            drwReader.Close()

        End If

    End Sub

    ''' <summary>
    ''' Resets the report tab: both dates to today, the report type captions, a meal type check list
    ''' with All checked, empty department and cardholder lists, and a company list rebuilt from
    ''' Data_Person.
    ''' </summary>
    Private Sub LoadMealReportItemList()

        Dim drwReader As OleDbDataReader
        Dim intIndex As Integer = 0
        Dim strSqlCmd As String = ""

        Cursor.Current = Cursors.WaitCursor

        ' Now.Date has no time part, so both pickers start on the same day.
        dtMealReportStartDate.DateTime = Now.Date
        dtMealReportEndDate.DateTime = Now.Date

        ' Report Type
        rgMealReportType.Properties.Items(0).Description = itm1201
        rgMealReportType.Properties.Items(1).Description = itm1202
        rgMealReportType.Properties.Items(2).Description = itm1203
        rgMealReportType.Properties.Items(3).Description = itm1204

        ' Meal Type
        clbMealType.Items.Clear()
        clbMealType.BeginUpdate()
        ' All is always at index 0, which is why it can be checked by index after the loop.
        clbMealType.Items.Add(citAll)

        ' There is no ORDER BY, so meal types appear in whatever order the database returns them.
        strSqlCmd = "SELECT DISTINCT MealType FROM Meal_Management_Info"

        drwReader = DatabaseHelper.cmdExcuteReader(strSqlCmd)

        If drwReader IsNot Nothing Then

            While drwReader.Read
                Dim strMealType As String = drwReader.Item(0).ToString
                ' Each stored code is compared as text. A MealType read as 3 gives "3", which
                ' matches CStr(3) and adds itm0103. Codes outside 0 to 5, including NULL read as
                ' an empty string, add nothing, so list positions after All need not equal the
                ' codes.
                If strMealType = CStr(0) Then
                    clbMealType.Items.Add(itm0100)
                ElseIf strMealType = CStr(1) Then
                    clbMealType.Items.Add(itm0101)
                ElseIf strMealType = CStr(2) Then
                    clbMealType.Items.Add(itm0102)
                ElseIf strMealType = CStr(3) Then
                    clbMealType.Items.Add(itm0103)
                ElseIf strMealType = CStr(4) Then
                    clbMealType.Items.Add(itm0104)
                ElseIf strMealType = CStr(5) Then
                    clbMealType.Items.Add(itm0105)
                End If

            End While

            drwReader.Close()

        End If
        clbMealType.EndUpdate()
        ' Checking All makes every meal type the default selection; the company list gets no
        ' default check.
        clbMealType.Items(0).CheckState = System.Windows.Forms.CheckState.Checked

        ' Clear Department list
        clbMealDepartment.Items.Clear()

        ' Clear CardHolder list
        clbMealCardHolder.Items.Clear()

        ' Clear Company list
        clbMealCompany.Items.Clear()

        ' Company
        clbMealCompany.BeginUpdate()
        ' The company list is rebuilt with All first, then each distinct company name in sorted
        ' order. A NULL CompanyName appears as an empty entry.
        clbMealCompany.Items.Add(citAll)

        strSqlCmd = "SELECT DISTINCT CompanyName FROM Data_Person "
        strSqlCmd = strSqlCmd & " ORDER BY CompanyName"

        drwReader = DatabaseHelper.cmdExcuteReader(strSqlCmd)

        If drwReader IsNot Nothing Then

            While drwReader.Read
                clbMealCompany.Items.Add(drwReader.Item(0).ToString)
            End While

            drwReader.Close()

        End If
        clbMealCompany.EndUpdate()

        Cursor.Current = Cursors.Default

    End Sub


End Class
