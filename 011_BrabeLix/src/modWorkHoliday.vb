' Edits holiday groups stored in Time_WorkOffDay, where a group is a set of rows sharing one
' TimeWorkOffID and TimeWorkOffName, one row per date. The dates being edited live in
' arHolidayList, which is bound to the BrabeLix grid; ShowDataInControl loads a group into it
' through AddHolidayList, and RemoveHolidayList drops selected rows. NewData inserts one row per
' grid row, while SaveData first deletes every row of the group's ID and then re-inserts the
' grid's rows, so the grid replaces the stored group. The public fields record the last loaded or
' written group and whether it is new.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports CyteTecon

Module modWorkHoliday

    ''' <summary>
    ''' Set by ShowDataInControl (True when no row matched the name) and cleared by NewData and
    ''' SaveData.
    ''' </summary>
    Public bHolidayNew As Boolean
    Public gHolidayGlobalID As Integer
    Public gHolidayGlobalName As String
    ''' <summary>
    ''' Holds HolidayList items in grid order; grid row handles equal list indexes because
    ''' InitGridStyle turns off sorting and filtering.
    ''' </summary>
    Public arHolidayList As New ArrayList

    ''' <summary>
    ''' NewData and SaveData overwrite strHolidayName and strHolidayDate for each grid row, while ID
    ''' and strHolidayGroupName stay the same for every row written.
    ''' </summary>
    Structure Holiday
        Dim ID As Integer
        Dim strHolidayGroupName As String
        Dim strHolidayName As String
        Dim strHolidayDate As String
    End Structure

    ''' <summary>
    ''' The grid takes its columns from these properties; the code below treats column 0 as the name
    ''' and column 1 as the date.
    ''' </summary>
    Class HolidayList
        Property strHolidayName As String
        Property strHolidayDate As String

        Sub New(ByVal strHolidayName As String, ByVal strHolidayDate As String)
            Me.strHolidayName = strHolidayName
            Me.strHolidayDate = strHolidayDate
        End Sub
    End Class

    ''' <summary>
    ''' Empties the text boxes, the list and the grid binding, discarding any edit in progress;
    ''' ShowDataInControl and DeleteData call it to start fresh.
    ''' </summary>
    Public Sub InitControl()

        Dim frm As BrabeLix

        frm = BrabeLix

        With frm
            .tbWorkHolidayName.Text = ""
            .tbHolidayName.Text = ""
            .deHolidayDate.Text = ""
            arHolidayList.Clear()
            .grdHolidayList.DataSource = Nothing
            .tbWorkHolidayName.Properties.MaxLength = 50
            .tbHolidayName.Properties.MaxLength = 50

        End With

        InitGridStyle()

        frm = Nothing

    End Sub

    ''' <summary>
    ''' Checks only the group name; CheckValidationForAdd checks the single holiday name before a
    ''' date is added.
    ''' </summary>
    Public Function CheckValidation(ByVal holidayinfo As Holiday) As Boolean

        Dim frm As BrabeLix

        CheckValidation = False
        frm = BrabeLix
        frm.DxErrorProvider1.ClearErrors()

        If holidayinfo.strHolidayGroupName = "" Then
            frm.tbWorkHolidayName.Focus()
            frm.DxErrorProvider1.SetError(frm.tbWorkHolidayName, msg0401)
            Exit Function
        End If

        CheckValidation = True
        frm = Nothing

    End Function

    Public Function CheckValidationForAdd(ByVal holidayinfo As Holiday) As Boolean

        Dim frm As BrabeLix

        CheckValidationForAdd = False
        frm = BrabeLix
        frm.DxErrorProvider1.ClearErrors()

        If holidayinfo.strHolidayName = "" Then
            frm.tbHolidayName.Focus()
            frm.DxErrorProvider1.SetError(frm.tbHolidayName, msg0402)
            Exit Function
        End If

        CheckValidationForAdd = True
        frm = Nothing

    End Function

    Public Function GetMaxID() As Integer

        Dim strSQL As String
        Dim objResult As Object

        strSQL = "SELECT MAX(TimeWorkOffID) FROM Time_WorkOffDay"
        objResult = DatabaseHelper.cmdExcuteScalar(strSQL)

        ' An empty table gives DBNull and so 0; otherwise the largest stored ID.
        If IsDBNull(objResult) Then
            GetMaxID = 0
        Else
            GetMaxID = CInt(objResult.ToString)
        End If

    End Function

    Public Function CheckNameDuplicate(ByVal strT As String) As Boolean

        Dim strSQL As String
        Dim objResult As Object

        strSQL = "SELECT * FROM Time_WorkOffDay WHERE TimeWorkOffName = N'" & Replace(strT, "'", "''") & "'"
        objResult = DatabaseHelper.cmdExcuteScalar(strSQL)

        ' Only whether a result comes back matters; its value is never inspected.
        If objResult Is Nothing Then
            CheckNameDuplicate = False
            Exit Function
        End If

        CheckNameDuplicate = True

    End Function

    Public Function NewData(ByVal holidayinfo As Holiday) As Boolean

        Dim strSQL As String

        ' Each row's display text is stored, so the date is saved as the grid shows it. With no
        ' rows the loop does nothing, yet the globals are still set and the success message still
        ' appears.
        For index As Long = 0 To BrabeLix.gvHolidayList.DataRowCount - 1
            holidayinfo.strHolidayName = BrabeLix.gvHolidayList.GetRowCellDisplayText(CInt(index), BrabeLix.gvHolidayList.Columns(0))
            holidayinfo.strHolidayDate = BrabeLix.gvHolidayList.GetRowCellDisplayText(CInt(index), BrabeLix.gvHolidayList.Columns(1))

            strSQL = "INSERT INTO Time_WorkOffDay(TimeWorkOffID, TimeWorkOffName, TimeWorkOffDate, TimeWorkOffDateName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL += "N'" & holidayinfo.ID & "',"
            strSQL += "N'" & Replace(holidayinfo.strHolidayGroupName, "'", "''") & "',"
            strSQL += "N'" & Replace(holidayinfo.strHolidayDate, "'", "''") & "',"
            strSQL += "N'" & Replace(holidayinfo.strHolidayName, "'", "''") & "',"
            strSQL += "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL += "N'" & Replace(Common.gLoginID, "'", "''") & "',"
            strSQL += "N'127.0.0.1')"

            DatabaseHelper.cmdExcuteNonQuery(strSQL)
        Next

        gHolidayGlobalName = holidayinfo.strHolidayGroupName
        gHolidayGlobalID = holidayinfo.ID

        bHolidayNew = False

        MsgBox(msg0008, MsgBoxStyle.Information, "VantagePoint")

        Return True

    End Function

    Public Function SaveData(ByVal holidayinfo As Holiday) As Boolean

        Dim strSQL As String

        ' Deleting all rows of this ID first makes dates removed from the grid vanish from the
        ' table: stored dates A, B and C with A and C left in the grid end as rows A and C.
        strSQL = "DELETE FROM Time_WorkOffDay"
        strSQL += " WHERE TimeWorkOffID = N'" & holidayinfo.ID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        For index As Long = 0 To BrabeLix.gvHolidayList.DataRowCount - 1
            holidayinfo.strHolidayName = BrabeLix.gvHolidayList.GetRowCellDisplayText(CInt(index), BrabeLix.gvHolidayList.Columns(0))
            holidayinfo.strHolidayDate = BrabeLix.gvHolidayList.GetRowCellDisplayText(CInt(index), BrabeLix.gvHolidayList.Columns(1))

            strSQL = "INSERT INTO Time_WorkOffDay(TimeWorkOffID, TimeWorkOffName, TimeWorkOffDate, TimeWorkOffDateName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strSQL += "N'" & holidayinfo.ID & "',"
            strSQL += "N'" & Replace(holidayinfo.strHolidayGroupName, "'", "''") & "',"
            strSQL += "N'" & Replace(holidayinfo.strHolidayDate, "'", "''") & "',"
            strSQL += "N'" & Replace(holidayinfo.strHolidayName, "'", "''") & "',"
            strSQL += "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL += "N'" & Replace(Common.gLoginID, "'", "''") & "',"
            strSQL += "N'127.0.0.1')"

            DatabaseHelper.cmdExcuteNonQuery(strSQL)
        Next

        gHolidayGlobalName = holidayinfo.strHolidayGroupName
        gHolidayGlobalID = holidayinfo.ID

        bHolidayNew = False

        MsgBox(msg0008, MsgBoxStyle.Information, "VantagePoint")

        Return True

    End Function

    Public Function DeleteData(ByVal ID As Integer) As Boolean

        Dim msgResult As MsgBoxResult
        Dim strSQL As String


        msgResult = MsgBox(msg0403, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint")
        ' Answering No returns True without deleting, so the result cannot tell a cancel from a
        ' delete.
        If msgResult = MsgBoxResult.No Then
            Return True
        End If

        strSQL = "DELETE FROM Time_WorkOffDay"
        strSQL += " WHERE TimeWorkOffID = N'" & ID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        MsgBox(msg0009, MsgBoxStyle.Information, "VantagePoint")

        ' Resets the form so the removed group is no longer shown.
        InitControl()

        Return True

    End Function

    Public Sub ShowDataInControl(ByVal Name As String)

        Dim strSQL As String
        Dim dbReader As OleDbDataReader
        Dim bFound As Boolean = False

        strSQL = "SELECT * FROM Time_WorkOffDay WHERE TimeWorkOffName = N'" & Replace(Name, "'", "''") & "'"

        dbReader = DatabaseHelper.cmdExcuteReader(strSQL)

        ' A Nothing reader skips the load, leaving the controls and bHolidayNew unchanged.
        If Not dbReader Is Nothing Then
            Try

            ' Reset before reading so dates from a previously shown group don't mix with this one.
            InitControl()

            While dbReader.Read()

                With BrabeLix
                    ' Every row sets the same ID and name again; the last row read decides the
                    ' final values.
                    gHolidayGlobalID = CInt(dbReader("TimeWorkOffID").ToString)
                    bFound = True
                    gHolidayGlobalName = dbReader("TimeWorkOffName").ToString
                    .tbWorkHolidayName.Text = dbReader("TimeWorkOffName").ToString
                    ' Goes through AddHolidayList, so a stored date equal to one already listed is
                    ' skipped with a message.
                    AddHolidayList(dbReader("TimeWorkOffDateName").ToString, dbReader("TimeWorkOffDate").ToString)
                End With

            End While

            Finally
                ' Runs even if a row fails to convert, so the reader is closed either way.
                dbReader.Close()
            End Try
            ' A name that matched no row leaves a new group.
            bHolidayNew = Not bFound

        End If


    End Sub

    Public Sub AddHolidayList(ByVal strName As String, ByVal strDate As String)

        Dim frm As BrabeLix

        ' Dates are compared as date values, not as text.
        If CheckDupInGrid(strDate) Then
            MsgBox(msg0404, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If

        frm = BrabeLix

        arHolidayList.Add(New HolidayList(strName, strDate))
        ' An ArrayList sends the grid no notice when items are added, so the list is bound again
        ' and RefreshData makes the grid reread it.
        frm.grdHolidayList.DataSource = arHolidayList

        frm.gvHolidayList.Columns(0).Caption = col0101
        frm.gvHolidayList.Columns(1).Caption = col0102
        frm.gvHolidayList.RefreshData()

        frm.gvHolidayList.BestFitColumns()

        frm = Nothing

    End Sub

    Public Sub RemoveHolidayList()

        ' An empty list has no rows to remove.
        If arHolidayList.Count = 0 Then
            Exit Sub
        End If

        Dim frm As BrabeLix
        Dim selection As Integer()

        frm = BrabeLix
        selection = frm.gvHolidayList.GetSelectedRows()
        Array.Sort(selection)

        For i As Integer = 0 To frm.gvHolidayList.SelectedRowsCount - 1
            ' The selected handles are sorted into ascending order above. Each removal shifts later
            ' items down by one. For example, with rows 1 and 3 selected, row 1 is removed first,
            ' so the old row 3 is now at 3 - 1 = 2.
            arHolidayList.RemoveAt(selection(i) - i)
        Next

        ' Rebinding and RefreshData show the shortened list, as in AddHolidayList.
        frm.grdHolidayList.DataSource = arHolidayList

        frm.gvHolidayList.Columns(0).Caption = col0101
        frm.gvHolidayList.Columns(1).Caption = col0102
        frm.gvHolidayList.RefreshData()

        frm.gvHolidayList.BestFitColumns()

        frm = Nothing

    End Sub

    Public Sub InitGridStyle()

        Dim frm As BrabeLix

        frm = BrabeLix

        With frm.gvHolidayList
            ' Row-wise multi-select lets GetSelectedRows in RemoveHolidayList return whole rows;
            ' with editing off the list changes only through AddHolidayList and RemoveHolidayList.
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus

            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect

            .OptionsBehavior.Editable = False

            ' With filtering and sorting off, a row handle equals the item's index in
            ' arHolidayList, which RemoveHolidayList passes to RemoveAt.
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowSort = False
            .OptionsCustomization.AllowColumnMoving = False
        End With

        frm = Nothing

    End Sub

    ''' <summary>
    ''' CDate parses both strings, so different text forms of the same day match, and a string CDate
    ''' cannot parse raises an exception. Returns True at the first equal date.
    ''' </summary>
    Private Function CheckDupInGrid(ByVal strDate As String) As Boolean

        Dim firstdate As Date
        Dim seconddate As Date

        firstdate = CDate(strDate)

        With BrabeLix

            For index As Long = 0 To .gvHolidayList.RowCount - 1
                seconddate = CDate(.gvHolidayList.GetRowCellDisplayText(CInt(index), .gvHolidayList.Columns(1)))
                If firstdate = seconddate Then
                    Return True
                End If
            Next

        End With

        Return False

    End Function

End Module
