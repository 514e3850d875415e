' Backs the BrabeLix form in building groups of people placed under a work exception code. It
' fills the code combo and the grid, and adds or removes people in an in-memory list bound to the
' grid. It writes the grid rows to Time_ExceptionWork and reads them back by group name.
' arWorkExceptionList holds WorkExceptionClass objects whose property names match each column's
' FieldName set in InitGridStyle, so the list, the grid and the column indices 0 to 7 read by
' NewData and SaveData must stay in step. Loading with ShowDataInControl or saving with NewData or
' SaveData sets gWorkExceptionGlobalID, gWorkExceptionGlobalName and bWorkExceptionNew, which tell
' the form which group is open and whether it is stored; InitControl clears the form and reapplies
' the grid style.
Imports System.Data.OleDb
Imports System.Collections
Imports System.Collections.ArrayList

Imports CyteTecon.DatabaseHelper
Imports CyteTecon.Common

''' <summary>
''' Shared state and database routines for the BrabeLix work exception form. An exception is a named
''' group stored as one Time_ExceptionWork row per assigned person, and all rows of a group carry
''' the same ExceptionID and ExceptionName.
''' </summary>
Module modWorkException

    Public strPersonID As String
    ''' <summary>
    ''' True while the form holds a group that is not yet stored. NewData and SaveData clear it, and
    ''' ShowDataInControl sets it from whether the name matched any rows.
    ''' </summary>
    Public bWorkExceptionNew As Boolean

    ''' <summary>
    ''' ID and name of the group last loaded or saved. ShowDataInControl, NewData and SaveData write
    ''' both.
    ''' </summary>
    Public gWorkExceptionGlobalID As Integer
    Public gWorkExceptionGlobalName As String

    ''' <summary>
    ''' Filled by GetPersonInfo when exactly one Data_Person row matches the searched last name.
    ''' </summary>
    Public gPersonInfo As New PersonInfo
    ''' <summary>
    ''' WorkExceptionClass objects bound as the grid's data source. RemovePersonToWorkExceptionList
    ''' uses grid row handles as indices into this list, so rows and list positions must line up.
    ''' </summary>
    Public arWorkExceptionList As New ArrayList()

    ''' <summary>
    ''' Group header passed to CheckValidation, NewData and SaveData. ID becomes ExceptionID and
    ''' strExceptionName becomes ExceptionName on every inserted row.
    ''' </summary>
    Structure WorkException
        Dim ID As Integer
        Dim strExceptionName As String
    End Structure

    ''' <summary>
    ''' One grid row copied into strings by NewData and SaveData, in the order of grid columns 0 to
    ''' 7. strExceptionWorkID comes from the hidden column 6.
    ''' </summary>
    Structure WorkExceptionList
        Dim strPersonID As String
        Dim strPersonName As String
        Dim strCompanyName As String
        Dim strDepartmentName As String
        Dim strTitleName As String
        Dim strStartDate As String

        Dim strExceptionWorkID As String
        Dim strExceptionWorkName As String
    End Structure


    ''' <summary>
    ''' Person found by GetPersonInfo. The fields take PersonID, PersonLastName, CompanyName,
    ''' DepartmentName and TitleName from Data_Person.
    ''' </summary>
    Structure PersonInfo
        Dim strPersonID As String
        Dim strPersonName As String
        Dim strPersonCompany As String
        Dim strPersonDepartment As String
        Dim strPersonTitle As String
    End Structure


    ''' <summary>
    ''' Doubles each single quote so a value can sit inside the N'...' literals these queries build;
    ''' for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Returns the highest ExceptionID in use, or 0 when the table is empty, because MAX over no
    ''' rows yields NULL. With groups 3 and 7 stored, it returns 7.
    ''' </summary>
    Public Function GetMaxID() As Integer

        Dim cmd As OleDbDataReader
        Dim strSQL As String
        Dim obj As Object
        Dim IDNo As Integer

        strSQL = "SELECT MAX(ExceptionID) FROM Time_ExceptionWork"
        obj = cmdExcuteScalar(strSQL)
        If IsDBNull(obj) Then
            IDNo = 0
        Else
            ' The scalar is converted through its string form.
            IDNo = CType(obj.ToString, Integer)
        End If

        Return IDNo

    End Function

    ''' <summary>
    ''' True when any row already carries exactly this ExceptionName. A Nothing result from the
    ''' scalar call is taken as no match.
    ''' </summary>
    Public Function CheckNameDuplicate(ByVal strT As String) As Boolean

        Dim cmd As OleDbDataReader
        Dim obj As Object
        Dim strSQL As String

        ' The N prefix makes this a Unicode literal, so non-ASCII names compare as written.
        strSQL = "SELECT ExceptionName FROM Time_ExceptionWork WHERE ExceptionName = N" & "'" & SqlText(strT) & "'"

        obj = cmdExcuteScalar(strSQL)
        If obj Is Nothing Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Inserts one Time_ExceptionWork row per grid data row. Each row is tagged with the group's ID
    ''' and name and stamped with the current time and gLoginID.
    ''' </summary>
    Public Function NewData(ByVal workexceptioninfo As WorkException) As Boolean

        Dim strSQL As String
        Dim nCount As Integer

        With BrabeLix

            ' DataRowCount counts data rows only. With an empty grid nothing is inserted, yet the
            ' globals are still set and True is returned; CheckValidation is the routine that
            ' rejects an empty grid.
            For nCount = 0 To .gvWorkExceptionList.DataRowCount - 1
                Dim exceptionListItem As New WorkExceptionList
                ' Display text is read by column index, so these indices must match the FieldName
                ' order set in InitGridStyle.
                exceptionListItem.strPersonID = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(0))
                exceptionListItem.strPersonName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(1))
                exceptionListItem.strCompanyName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(2))
                exceptionListItem.strDepartmentName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(3))
                exceptionListItem.strTitleName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(4))
                exceptionListItem.strStartDate = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(5))
                exceptionListItem.strExceptionWorkID = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(6))
                exceptionListItem.strExceptionWorkName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(7))

                strSQL = "INSERT INTO Time_ExceptionWork(ExceptionID, ExceptionName, PersonID, PersonLastName, CompanyName, DepartmentName, TitleName, ExceptionStartDate,ExceptionWorkID, ExceptionCodeName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
                ' The numeric ID is written as a quoted literal, the same way as the text values.
                strSQL = strSQL & "N" & "'" & CStr(workexceptioninfo.ID) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(workexceptioninfo.strExceptionName) & "',"

                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strPersonID) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strPersonName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strCompanyName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strDepartmentName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strTitleName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strStartDate) & "',"

                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strExceptionWorkID) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strExceptionWorkName) & "',"

                ' Now is evaluated inside the loop, so rows from one save can carry timestamps a
                ' second apart.
                strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL = strSQL & "N" & "'" & gLoginID & "',"
                strSQL = strSQL & "N" & "'" & "127.0.0.1')"

                ' Each row is sent as its own statement, one per person.
                cmdExcuteNonQuery(strSQL)

            Next

        End With

        ' Set only after all inserts, so the form now treats this group as stored.
        gWorkExceptionGlobalName = workexceptioninfo.strExceptionName
        gWorkExceptionGlobalID = workexceptioninfo.ID

        bWorkExceptionNew = False

        MsgBox(msg0008, MsgBoxStyle.Information, "VantagePoint")

        Return True

    End Function

    ''' <summary>
    ''' Replaces the stored group as a whole: every row with this ExceptionID is deleted, then the
    ''' current grid rows are inserted. People removed from the grid therefore disappear from the
    ''' table, and changes to kept people take effect.
    ''' </summary>
    Public Function SaveData(ByVal workexceptioninfo As WorkException) As Boolean

        Dim strSQL As String
        Dim nCount As Integer

        ' The delete must come first. Without it, the old rows would remain beside the new ones
        ' under the same ID.
        strSQL = "DELETE FROM Time_ExceptionWork WHERE ExceptionID = N" & "'" & CStr(workexceptioninfo.ID) & "'"

        cmdExcuteNonQuery(strSQL)

        With BrabeLix

            ' Reads the grid and builds the insert exactly as NewData does, so a group saved
            ' either way is stored the same.
            For nCount = 0 To .gvWorkExceptionList.DataRowCount - 1
                Dim exceptionListItem As New WorkExceptionList
                exceptionListItem.strPersonID = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(0))
                exceptionListItem.strPersonName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(1))
                exceptionListItem.strCompanyName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(2))
                exceptionListItem.strDepartmentName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(3))
                exceptionListItem.strTitleName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(4))
                exceptionListItem.strStartDate = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(5))
                exceptionListItem.strExceptionWorkID = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(6))
                exceptionListItem.strExceptionWorkName = .gvWorkExceptionList.GetRowCellDisplayText(nCount, .gvWorkExceptionList.Columns(7))

                strSQL = "INSERT INTO Time_ExceptionWork(ExceptionID, ExceptionName, PersonID, PersonLastName, CompanyName, DepartmentName, TitleName, ExceptionStartDate,ExceptionWorkID, ExceptionCodeName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
                strSQL = strSQL & "N" & "'" & CStr(workexceptioninfo.ID) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(workexceptioninfo.strExceptionName) & "',"

                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strPersonID) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strPersonName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strCompanyName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strDepartmentName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strTitleName) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strStartDate) & "',"

                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strExceptionWorkID) & "',"
                strSQL = strSQL & "N" & "'" & SqlText(exceptionListItem.strExceptionWorkName) & "',"


                strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL = strSQL & "N" & "'" & gLoginID & "',"
                strSQL = strSQL & "N" & "'" & "127.0.0.1')"

                cmdExcuteNonQuery(strSQL)

            Next

        End With

        gWorkExceptionGlobalName = workexceptioninfo.strExceptionName
        gWorkExceptionGlobalID = workexceptioninfo.ID

        bWorkExceptionNew = False

        MsgBox(msg0008, MsgBoxStyle.Information, "VantagePoint")

        Return True

    End Function

    ''' <summary>
    ''' Asks for confirmation. Answering No returns True, just as a finished delete does, so the
    ''' result does not show whether any rows were removed. Answering Yes removes every row of the
    ''' group and resets the form.
    ''' </summary>
    Public Function DeleteData(ByVal ID As Integer) As Boolean

        Dim Result As MsgBoxResult
        Dim cmd As OleDbDataReader
        Dim strSQL As String

        Result = MsgBox(msg0201, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If Result = MsgBoxResult.No Then
            Return True
        End If

        strSQL = "DELETE FROM Time_ExceptionWork"
        ' Matches on the ID only, so all people in the group are removed together.
        strSQL = strSQL & " WHERE ExceptionID = N" & "'" & CStr(ID) & "'"

        cmdExcuteNonQuery(strSQL)
        MsgBox(msg0009, MsgBoxStyle.Information, "VantagePoint")

        ' Empties the name, person, code and grid so the deleted group is no longer shown.
        InitControl()

        Return True

    End Function

    Private Function CheckDupicateWorkException(ByVal srtPersonID As String, ByVal strSDate As String, ByVal strEDate As String)

        Return True
    End Function

    ''' <summary>
    ''' Appends one person to arWorkExceptionList and rebinds the grid. ShowDataInControl calls it
    ''' once per stored row, and its arguments follow the WorkExceptionClass constructor order.
    ''' </summary>
    Public Sub AddPersonToWorkExceptionList(ByVal strPersoID As String, ByVal strPersonName As String, ByVal strPersonCompany As String, ByVal strPersonDepartment As String, ByVal strPersonTitle As String,
                                        ByVal strSDate As String, ByVal strWorkExceptionID As String, ByVal strWorkExceptionName As String)
        Dim i As Integer
        Dim objPerson As New WorkExceptionClass(strPersoID, strPersonName, strPersonCompany, strPersonDepartment, strPersonTitle, strSDate, strWorkExceptionID, strWorkExceptionName)
        With BrabeLix

            arWorkExceptionList.Add(objPerson)
            ' Assigning the list again makes the grid pick up the added item. The captions and the
            ' hidden column 6 are then set again after the binding.
            .grdWorkExceptionList.DataSource = arWorkExceptionList
            .gvWorkExceptionList.Columns(0).Caption = col0301 'ID
            .gvWorkExceptionList.Columns(1).Caption = col0302
            .gvWorkExceptionList.Columns(2).Caption = col0303
            .gvWorkExceptionList.Columns(3).Caption = col0304
            .gvWorkExceptionList.Columns(4).Caption = col0305
            .gvWorkExceptionList.Columns(5).Caption = col0306
            .gvWorkExceptionList.Columns(6).Caption = ""
            .gvWorkExceptionList.Columns(7).Caption = col0307
            ' Column 6 holds the code ID, which is kept only for saving; column 7 shows the code
            ' name.
            .gvWorkExceptionList.Columns(6).Visible = False
            .gvWorkExceptionList.RefreshData()
            .gvWorkExceptionList.BestFitColumns()

        End With

    End Sub


    ''' <summary>
    ''' Removes every selected grid row from arWorkExceptionList, then rebinds and restyles the
    ''' grid. It does nothing when the grid is empty.
    ''' </summary>
    Public Sub RemovePersonToWorkExceptionList()

        Dim ind As Integer

        With BrabeLix

            If .gvWorkExceptionList.RowCount > 0 Then

                ' Walks from the end downward so each removal does not shift the indices of rows
                ' still to be visited. For example, with rows 0, 2 and 3 selected, 3 goes first,
                ' then 2, then 0.
                For ind = .gvWorkExceptionList.RowCount To 0 Step -1
                    If .gvWorkExceptionList.IsRowSelected(ind) Then
                        .gvWorkExceptionList.FocusedRowHandle = ind
                        arWorkExceptionList.RemoveAt(ind)
                    End If
                Next

                ' Setting the source to Nothing first makes the grid drop its rows and rebuild
                ' them from the shortened list.
                .grdWorkExceptionList.DataSource = Nothing
                .grdWorkExceptionList.DataSource = arWorkExceptionList
                .gvWorkExceptionList.Columns(0).Caption = col0301 'ID
                .gvWorkExceptionList.Columns(1).Caption = col0302
                .gvWorkExceptionList.Columns(2).Caption = col0303
                .gvWorkExceptionList.Columns(3).Caption = col0304
                .gvWorkExceptionList.Columns(4).Caption = col0305
                .gvWorkExceptionList.Columns(5).Caption = col0306
                .gvWorkExceptionList.Columns(6).Caption = ""
                .gvWorkExceptionList.Columns(7).Caption = col0307

                .gvWorkExceptionList.Columns(6).Visible = False

                .gvWorkExceptionList.RefreshData()
                .gvWorkExceptionList.BestFitColumns()

            End If
        End With

    End Sub
    ''' <summary>
    ''' Looks up a person by exact last name. No match returns False; exactly one match fills
    ''' gPersonInfo; more than one opens PersonSearch so the user can pick. Both found cases return
    ''' True.
    ''' </summary>
    Public Function GetPersonInfo(ByVal strName As String) As Boolean

        Dim cnt As Integer
        Dim obj As Object
        Dim cmd As OleDbDataReader
        Dim strSQL As String

        ' For example, two people with the same last name give "2", and that count leads to the
        ' dialog.
        strSQL = "SELECT Count(*) FROM Data_Person WHERE PersonLastName = N" & "'" & SqlText(strName) & "'"

        obj = cmdExcuteScalar(strSQL)
        ' The count is compared through its string form, so "0" and "1" select the first two
        ' branches.
        If obj.ToString = "0" Then
            'Not Found 
            Return False

        ElseIf obj.ToString = "1" Then
            'Only one found

            strSQL = "SELECT PersonID, PersonLastName, CompanyName, DepartmentName, TitleName FROM Data_Person " _
                   & " WHERE PersonLastName = N" & "'" & SqlText(strName) & "'"

            ' The count was 1, so the loop runs once and gPersonInfo ends up holding that row.
            cmd = cmdExcuteReader(strSQL)

            If Not cmd Is Nothing Then
                Do While cmd.Read()
                    gPersonInfo.strPersonID = cmd("PersonID").ToString
                    gPersonInfo.strPersonName = cmd("PersonLastName").ToString

                    gPersonInfo.strPersonCompany = cmd("CompanyName").ToString
                    gPersonInfo.strPersonDepartment = cmd("DepartmentName").ToString
                    gPersonInfo.strPersonTitle = cmd("TitleName").ToString
                Loop
                cmd.Close()
            End If

        Else
            'Multiple Person found
            PersonSearch.ShowDialog()

        End If

        Return True

    End Function

    ''' <summary>
    ''' Resets the form to a blank new group: it empties the text boxes, sets the start date to
    ''' today, and empties the list and grid. It then caps the inputs at 50 characters and reloads
    ''' the code list and grid style.
    ''' </summary>
    Public Sub InitControl()

        With BrabeLix
            .tbWorkExceptionName.Text = ""
            .tbPersonName.Text = ""
            .cbWorkExceptionCode.Text = ""

            ' The "Short Date" format follows the machine's regional short date pattern.
            .dtWorkExceptionDateS.Text = Format(Now, "Short Date")

            arWorkExceptionList.Clear()
            ' The grid stays unbound until AddPersonToWorkExceptionList binds it again.
            .grdWorkExceptionList.DataSource = Nothing

            .tbWorkScheduleName.Properties.MaxLength = 50
            .tbWorkExceptionName.Properties.MaxLength = 50
            .tbPersonName.Properties.MaxLength = 50

            SetExceptionCodeList()
            InitGridStyle()

        End With

    End Sub

    ''' <summary>
    ''' Fills the code combo with every ExceptionCodeName in alphabetical order. If the reader is
    ''' Nothing, the existing items are left in place.
    ''' </summary>
    Public Sub SetExceptionCodeList()

        Dim cmd As OleDbDataReader
        Dim strSQL As String

        strSQL = "SELECT ExceptionCodeName FROM Time_ExceptionCode order by ExceptionCodeName"

        cmd = cmdExcuteReader(strSQL)

        If Not cmd Is Nothing Then
            BrabeLix.cbWorkExceptionCode.Properties.Items.Clear()
            Do While cmd.Read()
                BrabeLix.cbWorkExceptionCode.Properties.Items.Add(cmd("ExceptionCodeName").ToString)
            Loop
            cmd.Close()
        End If

    End Sub

    ''' <summary>
    ''' Sets the grid for multi-row selection, read-only cells and no filtering, and binds each
    ''' column to a WorkExceptionClass property by name.
    ''' </summary>
    Public Sub InitGridStyle()

        With BrabeLix.gvWorkExceptionList

            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            ' Row multi-select lets RemovePersonToWorkExceptionList remove several people at once.
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False

            ' These strings must match the WorkExceptionClass property names exactly, or the
            ' column has no data to show.
            .Columns(0).FieldName = "strPersonID"
            .Columns(1).FieldName = "strPersonName"
            .Columns(2).FieldName = "strPersonCompany"
            .Columns(3).FieldName = "strPersonDepartment"
            .Columns(4).FieldName = "strPersonTitle"
            .Columns(5).FieldName = "strStartDate"
            .Columns(6).FieldName = "strWorkExceptionID"
            .Columns(7).FieldName = "strWorkExceptionName"

            .Columns(0).Caption = col0301 'ID
            .Columns(1).Caption = col0302
            .Columns(2).Caption = col0303
            .Columns(3).Caption = col0304
            .Columns(4).Caption = col0305
            .Columns(5).Caption = col0306
            .Columns(6).Caption = ""
            .Columns(7).Caption = col0307
            .Columns(6).Visible = False
        End With

    End Sub

    ''' <summary>
    ''' Checks the group name first, then the grid, and stops at the first failure, so at most one
    ''' error mark appears. It returns True only when both checks pass.
    ''' </summary>
    Public Function CheckValidation(ByVal workexceptioninfo As WorkException) As Boolean

        Dim strMsg As String
        Dim bValid As Boolean

        bValid = False

        With BrabeLix
            ' Clears the marks from an earlier attempt so that only current problems are shown.
            .DxErrorProvider1.ClearErrors()

            If workexceptioninfo.strExceptionName = "" Then
                .tbWorkExceptionName.Focus()
                .DxErrorProvider1.SetError(.tbWorkExceptionName, msg0202)
                ' Exit Function returns the Boolean default, False.
                Exit Function

            ' DataRowCount is 0 until at least one person has been added.
            ElseIf .gvWorkExceptionList.DataRowCount = 0 Then
                .DxErrorProvider1.SetError(.grdWorkExceptionList, msg0203)
                Exit Function
            End If

            bValid = True
        End With

        Return bValid

    End Function

    ''' <summary>
    ''' Maps a code name to its ExceptionWorkID. An unknown name or a NULL value gives 0.
    ''' </summary>
    Public Function GetWorkExceptionID(str As String) As Integer
        Dim obj As Object
        Dim strSQL As String
        Dim ID As Integer

        strSQL = "SELECT ExceptionWorkID FROM Time_ExceptionCode"
        strSQL = strSQL & " WHERE ExceptionCodeName = N" & "'" & SqlText(str) & "'"

        obj = cmdExcuteScalar(strSQL)
        If obj Is Nothing OrElse IsDBNull(obj) Then
            ID = 0
        Else
            ID = CType(obj.ToString, Integer)
        End If

        Return ID

    End Function

    ''' <summary>
    ''' Does the reverse of GetWorkExceptionID: it returns the code name for an ExceptionWorkID.
    ''' </summary>
    Public Function GetWorkExceptionName(ByVal ID As Integer) As String

        Dim obj As Object
        Dim strSQL As String
        Dim strCode As String

        strSQL = "SELECT ExceptionCodeName FROM Time_ExceptionCode"
        strSQL = strSQL & " WHERE ExceptionWorkID = N" & "'" & CStr(ID) & "'"

        obj = cmdExcuteScalar(strSQL)
        If obj Is Nothing OrElse IsDBNull(obj) Then
            strCode = 0
        Else
            strCode = obj.ToString
        End If

        Return strCode

    End Function

    ''' <summary>
    ''' Loads a stored group by exact name. It clears the list, then for each row sets the global ID
    ''' and name, fills the name box and adds the person to the grid. All rows of a group share the
    ''' ID and name, so repeating these assignments leaves the same values.
    ''' </summary>
    Public Sub ShowDataInControl(ByVal Name As String)

        Dim cmd As OleDbDataReader
        Dim strSQL As String
        Dim bFound As Boolean = False

        strSQL = "SELECT * FROM Time_ExceptionWork " _
               & "WHERE ExceptionName = N" & "'" & SqlText(Name) & "'"

        ' If the reader is Nothing, the list, the globals and bWorkExceptionNew are left
        ' untouched.
        cmd = cmdExcuteReader(strSQL)

        If Not cmd Is Nothing Then
            arWorkExceptionList.Clear()

            Do While cmd.Read()
                With BrabeLix
                    ' ExceptionID is read through its string form and converted to Integer.
                    gWorkExceptionGlobalID = CType(cmd("ExceptionID").ToString, Integer)
                    bFound = True
                    gWorkExceptionGlobalName = cmd("ExceptionName").ToString

                    .tbWorkExceptionName.Text = cmd("ExceptionName").ToString

                    ' Each call rebinds the grid, so a group of n people rebinds n times.
                    AddPersonToWorkExceptionList(cmd("PersonID").ToString, cmd("PersonLastName").ToString, cmd("CompanyName").ToString, cmd("DepartmentName").ToString, cmd("TitleName").ToString,
                                                cmd("ExceptionStartDate").ToString, cmd("ExceptionWorkID").ToString, cmd("ExceptionCodeName").ToString)

                End With
            Loop
            cmd.Close()
            ' A group loaded from the database counts as existing; a name that matched no row leaves
            ' a new group.
            bWorkExceptionNew = Not bFound
        End If

    End Sub

    ''' <summary>
    ''' Seeds Time_ExceptionCode only when the scalar query gives Nothing, which means the table has
    ''' no rows. It then adds seven codes with ExceptionWorkID 1 to 7, named from itm0401 to
    ''' itm0407; if any code already exists, nothing is added.
    ''' </summary>
    Public Sub InsertTimeExceptionData()
        Dim obj As Object
        Dim strSQL As String

        strSQL = "SELECT ExceptionCodeName FROM Time_ExceptionCode"

        obj = cmdExcuteScalar(strSQL)
        If obj Is Nothing Then

            strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            ' IDs 1 to 7 set here are the values GetWorkExceptionID later returns for these names.
            strSQL = strSQL & "N" & "'" & CStr(1) & "',"
            strSQL = strSQL & "N" & "'" & itm0401 & "',"
            strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N" & "'" & gLoginID & "',"
            strSQL = strSQL & "N" & "'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

            strSQL = ""

            strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL = strSQL & "N" & "'" & CStr(2) & "',"
            strSQL = strSQL & "N" & "'" & itm0402 & "',"
            strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N" & "'" & gLoginID & "',"
            strSQL = strSQL & "N" & "'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

            strSQL = ""
            strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL = strSQL & "N" & "'" & CStr(3) & "',"
            strSQL = strSQL & "N" & "'" & itm0403 & "',"
            strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N" & "'" & gLoginID & "',"
            strSQL = strSQL & "N" & "'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

            strSQL = ""
            strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL = strSQL & "N" & "'" & CStr(4) & "',"
            strSQL = strSQL & "N" & "'" & itm0404 & "',"
            strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N" & "'" & gLoginID & "',"
            strSQL = strSQL & "N" & "'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

            strSQL = ""
            strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL = strSQL & "N" & "'" & CStr(5) & "',"
            strSQL = strSQL & "N" & "'" & itm0405 & "',"
            strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N" & "'" & gLoginID & "',"
            strSQL = strSQL & "N" & "'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

            strSQL = ""
            strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL = strSQL & "N" & "'" & CStr(6) & "',"
            strSQL = strSQL & "N" & "'" & itm0406 & "',"
            strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N" & "'" & gLoginID & "',"
            strSQL = strSQL & "N" & "'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

            strSQL = ""
            strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL = strSQL & "N" & "'" & CStr(7) & "',"
            strSQL = strSQL & "N" & "'" & itm0407 & "',"
            strSQL = strSQL & "N" & "'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N" & "'" & gLoginID & "',"
            strSQL = strSQL & "N" & "'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

        End If

    End Sub

    ''' <summary>
    ''' Row object bound to the grid. Its property names are the FieldName strings in InitGridStyle,
    ''' so renaming a property unbinds its column.
    ''' </summary>
    Public Class WorkExceptionClass
        ''' <summary>
        ''' The arguments come in grid column order, 0 to 7.
        ''' </summary>
        Sub New(ByVal strPersonID As String, ByVal strPersonName As String, ByVal strPersonCompany As String, ByVal strPersonDepartment As String, ByVal strPersonTitle As String, ByVal strStartDate As String, ByVal strWorkExceptionID As String, ByVal strWorkExceptionName As String)
            _strPersonID = strPersonID
            _strPersonName = strPersonName
            _strPersonCompany = strPersonCompany
            _strPersonDepartment = strPersonDepartment
            _strPersonTitle = strPersonTitle
            _strStartDate = strStartDate
            _strWorkExceptionID = strWorkExceptionID
            _strWorkExceptionName = strWorkExceptionName

        End Sub

        Private _strPersonID As String
        Public Property strPersonID() As String
            Get
                Return _strPersonID
            End Get
            Set(ByVal value As String)
                _strPersonID = value
            End Set
        End Property

        Private _strPersonName As String
        Public Property strPersonName() As String
            Get
                Return _strPersonName
            End Get
            Set(ByVal value As String)
                _strPersonName = value
            End Set
        End Property

        Private _strPersonCompany As String
        Public Property strPersonCompany() As String
            Get
                Return _strPersonCompany
            End Get
            Set(ByVal value As String)
                _strPersonCompany = value
            End Set
        End Property

        Private _strPersonDepartment As String
        Public Property strPersonDepartment() As String
            Get
                Return _strPersonDepartment
            End Get
            Set(ByVal value As String)
                _strPersonDepartment = value
            End Set
        End Property

        Private _strPersonTitle As String
        Public Property strPersonTitle() As String
            Get
                Return _strPersonTitle
            End Get
            Set(ByVal value As String)
                _strPersonTitle = value
            End Set
        End Property

        Private _strStartDate As String
        Public Property strStartDate() As String
            Get
                Return _strStartDate
            End Get
            Set(ByVal value As String)
                _strStartDate = value
            End Set
        End Property

        Private _strWorkExceptionID As String
        Public Property strWorkExceptionID() As String
            Get
                Return _strWorkExceptionID
            End Get
            Set(ByVal value As String)
                _strWorkExceptionID = value
            End Set
        End Property

        Private _strWorkExceptionName As String
        Public Property strWorkExceptionName() As String
            Get
                Return _strWorkExceptionName
            End Get
            Set(ByVal value As String)
                _strWorkExceptionName = value
            End Set
        End Property
    End Class

End Module
