' Lets the user configure which door readers serve meals, and browse people by company and
' department, all against the shared database connection. Load signs the user in, either
' automatically from two command-line arguments or through the Login dialog, then loads the
' language and opens the connection. It then runs the permission and license checks, each of which
' ends the process on failure, and finally fills the item lists and the reader grid. The area,
' floor and reader dropdowns cascade, each rebuilding the next from a query. So do the company,
' department and cardholder checklists, whose item 0 is always an "all" entry. Adding a reader's
' meal replaces any existing row for that reader and meal type, marks the reader, and reloads the
' grid.
Imports CyteTecon
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form &  XtraGrid"
    ''' <summary>
    ''' Fills the reader grid from a UNION of two joins: one matches readers used as a door's entry
    ''' reader, the other readers used as its exit reader, and each is joined to
    ''' Meal_Management_Info on SystemWorkID, DeviceID and ReaderID. A reader that is both entry and
    ''' exit of the same door gives identical rows, which the UNION merges into one.
    ''' </summary>
    Private Sub LoadMealManagementReaderList()
        Dim strSQL As String = ""
        Dim DataSource As DataSet = New DataSet()
        Dim DataTable As DataTable = New DataTable()

        Cursor.Current = Cursors.WaitCursor

        ' StartTime and EndTime are stored as six-character HHmmss text, as written by
        ' btMealMngtReaderAdd_Click, and SUBSTRING splits them for display, e.g. "073000" becomes
        ' "07:30:00".
        strSQL = "                 SELECT System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderName, Meal_Management_Info.MealType, Meal_Management_Info.MealTypeName, Meal_Management_Info.UnitPrice,"
        strSQL += "             SUBSTRING(Meal_Management_Info.StartTime,1,2)+':' + SUBSTRING(Meal_Management_Info.StartTime,3,2)+':'+SUBSTRING(Meal_Management_Info.StartTime,5,2) as StartTime,"
        strSQL += "             SUBSTRING(Meal_Management_Info.EndTime,1,2)+':' + SUBSTRING(Meal_Management_Info.EndTime,3,2)+':'+SUBSTRING(Meal_Management_Info.EndTime,5,2) as EndTime,"
        strSQL += "             System_Device_Reader.ReaderFuncType"
        strSQL += " FROM System_Device_Reader INNER JOIN"
        strSQL += "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID AND "
        strSQL += "             System_Device_Reader.ReaderID = System_Device_Door.DoorEntryReader INNER JOIN"
        strSQL += "             Meal_Management_Info ON System_Device_Reader.SystemWorkID = Meal_Management_Info.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = Meal_Management_Info.DeviceID And System_Device_Reader.ReaderID = Meal_Management_Info.ReaderID"
        strSQL += " UNION"
        strSQL += " SELECT System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor, System_Device_Reader.ReaderName, Meal_Management_Info.MealType, Meal_Management_Info.MealTypeName, Meal_Management_Info.UnitPrice,"
        strSQL += "             SUBSTRING(Meal_Management_Info.StartTime,1,2)+':' + SUBSTRING(Meal_Management_Info.StartTime,3,2)+':'+SUBSTRING(Meal_Management_Info.StartTime,5,2) as StartTime,"
        strSQL += "             SUBSTRING(Meal_Management_Info.EndTime,1,2)+':' + SUBSTRING(Meal_Management_Info.EndTime,3,2)+':'+SUBSTRING(Meal_Management_Info.EndTime,5,2) as EndTime,"
        strSQL += "             System_Device_Reader.ReaderFuncType"
        strSQL += " FROM System_Device_Reader INNER JOIN"
        strSQL += "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID AND "
        strSQL += "             System_Device_Reader.ReaderID = System_Device_Door.DoorExitReader INNER JOIN"
        strSQL += "             Meal_Management_Info ON System_Device_Reader.SystemWorkID = Meal_Management_Info.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = Meal_Management_Info.DeviceID And System_Device_Reader.ReaderID = Meal_Management_Info.ReaderID"
        ' ORDER BY applies to the whole UNION result, and MealType holds a digit stored as text,
        ' so "0" through "5" sort in the same order as their numbers.
        strSQL += " ORDER BY MealType"

        ' The fetched table is placed in a new DataSet, and the grid binds to its DefaultView, so
        ' later SetRowCellValue calls change that view's rows.
        DataTable = DatabaseHelper.cmdGetDataTable(strSQL)
        DataSource.Tables.Add(DataTable)

        ' BeginUpdate holds back redraws until EndUpdate while the columns are rebound, formatted
        ' and captioned.
        gvMealMngtReader.BeginUpdate()
        grdMealMngtReader.DataSource = DataSource.Tables(0).DefaultView
        With gvMealMngtReader
            .OptionsBehavior.Editable = False
            ' Columns are addressed by position, so the view must already define at least nine
            ' columns; each is bound here to an alias from the query above.
            .Columns(0).FieldName = "DoorLocationArea"
            .Columns(1).FieldName = "DoorLocationFloor"
            .Columns(2).FieldName = "ReaderName"
            .Columns(3).FieldName = "MealType"
            .Columns(4).FieldName = "MealTypeName"
            .Columns(5).FieldName = "UnitPrice"
            .Columns(6).FieldName = "StartTime"
            .Columns(7).FieldName = "EndTime"
            .Columns(8).FieldName = "ReaderFuncType"

            .Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' Format string "c" shows UnitPrice as currency in the current culture.
            .Columns(5).DisplayFormat.FormatString = "c"

            .Columns(0).Caption = lblMngtReaderArea.Text
            .Columns(1).Caption = lblMngtReaderFloor.Text
            .Columns(2).Caption = lblMngtReader.Text
            .Columns(3).Caption = lblMngtReaderMealType.Text
            ' MealType and MealTypeName share one caption, but the MealTypeName column is hidden
            ' below.
            .Columns(4).Caption = lblMngtReaderMealType.Text
            .Columns(5).Caption = lblMngtReaderUnitPrice.Text
            .Columns(6).Caption = lblMngtReaderStartTime.Text
            .Columns(7).Caption = lblMngtReaderEndTime.Text

            ' Area, floor, MealTypeName and ReaderFuncType stay bound while hidden, so their
            ' values can still be read by field name.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(4).Visible = False

            .Columns(8).Caption = ""
            .Columns(8).Visible = False

            .BestFitColumns()
        End With
        gvMealMngtReader.EndUpdate()


        Dim iRow As Integer
        Dim strItmData As String = ""
        Dim objItmData As Object


        ' This second pass replaces each MealType digit in the view with its display text, e.g. a
        ' row holding "2" is shown as itm0102; this changes the bound view only and not the table.
        strItmData = ""
        gvMealMngtReader.BeginUpdate()
        ' Any exception raised while converting the rows is swallowed, so the grid keeps whatever
        ' values were converted before the failure.
        Try
            For iRow = 0 To Me.gvMealMngtReader.RowCount - 1
                objItmData = Me.gvMealMngtReader.GetRowCellValue(iRow, "MealType")
                Select Case objItmData
                    Case "0" : strItmData = itm0100
                    Case "1" : strItmData = itm0101
                    Case "2" : strItmData = itm0102
                    Case "3" : strItmData = itm0103
                    Case "4" : strItmData = itm0104
                    Case "5" : strItmData = itm0105
                End Select

                If strItmData <> "" Then
                    Me.gvMealMngtReader.SetRowCellValue(iRow, "MealType", strItmData)
                End If

            Next
        Catch ex As Exception
        End Try
        gvMealMngtReader.EndUpdate()

        Cursor.Current = Cursors.Default

    End Sub
#End Region
    ''' <summary>
    ''' Writes a Logout entry tagged with the form title label, then closes the connection that Load
    ''' opened; closing through lkExit_Click also arrives here.
    ''' </summary>
    Private Sub TelsaVanForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        LogManagement.SaveConnectionLog(gLoginID, lbMealsTitle.Text, "Logout", "")
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Order matters: sign-in, language, connection, access checks, then data. Every denial path
    ''' ends the process with End, so later steps run only for a permitted, licensed user.
    ''' </summary>
    Private Sub TelsaVan_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Skins are registered before any skinned form, including Login, is shown.
        DevExpress.UserSkins.BonusSkins.Register()

        Me.Text = "Meal Management :: VantagePoint"

        'ZENMELIN auto login by index 1 and 2
        Try
            ' With fewer than two command-line arguments, indexing CommandLineArgs throws, and the
            ' Catch below falls back to the modal Login dialog; any exception from AutoLogin also
            ' lands there.
            Dim strArg0, strArg1 As String
            strArg0 = My.Application.CommandLineArgs(0)
            strArg1 = My.Application.CommandLineArgs(1)

            Dim blnAutoLoginSucc As Boolean
            Dim frmLogin As New Login
            ' The Login form is shown and then hidden, so AutoLogin runs on a live form the user
            ' never sees.
            frmLogin.Show()
            frmLogin.Visible = False
            blnAutoLoginSucc = frmLogin.AutoLogin(strArg0, strArg1)

            ' The language is loaded here because the normal load comes only after this block, and
            ' End stops the process before it is reached.
            If blnAutoLoginSucc <> True Then
                'You don't have permission to open this program. (SS300)
                LoadLanguageXml(Common.gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                End
            End If
        Catch
            Dim frmLogin As New Login
            frmLogin.ShowDialog(Me)
        End Try

        'load language
        LoadLanguageXml(Common.gLanguage)

        ' The connection is opened only after sign-in. Every check and query below uses it, and
        ' each denial path below disconnects before ending.
        DatabaseHelper.ConnectDatabase()


        If CheckUserAccountPermissioin(gLoginID, "10") = False Then
            DatabaseHelper.DisconnectDatabase()
            'You don't have permission to open this program. (SS300)
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            End
        End If

        ' The license check runs only when the gSWModule_MM flag is set; otherwise this gate is
        ' skipped.
        If gSWModule_MM = True Then
            If CheckLicense("102") = False Then
                DatabaseHelper.DisconnectDatabase()
                'You don't have permission to open this program. (SS300)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
                End
            End If
        End If

        ' With gSWMain_Free set, access is refused even after the permission and license checks
        ' passed.
        If modLicense.gSWMain_Free = True Then
            DatabaseHelper.DisconnectDatabase()
            'You don't have permission to open this program. (SS300)
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            End
        End If

        LoadAllItemList()

        ' The grid is filled after LoadAllItemList, and the Login log entry is written only once
        ' every check has passed.
        LoadMealManagementReaderList()


        LogManagement.SaveConnectionLog(gLoginID, lbMealsTitle.Text, "Login", "")

    End Sub

    Private Sub TelsaVanForm_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs)

    End Sub
#Region "Left Panel"
    ''' <summary>
    ''' On Yes, the Login dialog opens modally over this form. This form stays open and no Logout
    ''' entry is written here.
    ''' </summary>
    Private Sub lkLogout_Click(sender As System.Object, e As System.EventArgs) Handles lkLogout.Click
        Dim resVal As MsgBoxResult

        resVal = MsgBox(msg0002, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If resVal = MsgBoxResult.Yes Then
            Dim frmLogin As New Login
            frmLogin.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which logs the logout and disconnects.
    ''' </summary>
    Private Sub lkExit_Click(sender As System.Object, e As System.EventArgs) Handles lkExit.Click
        Dim resVal As MsgBoxResult

        resVal = MsgBox(msg0001, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If resVal = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

#End Region
#Region "Tab Meal Management Reader"
    ''' <summary>
    ''' Changing the area clears the floor and reader text and rebuilds the floor list. The list
    ''' starts with a blank entry, so the user can return to no selection.
    ''' </summary>
    Private Sub cbeMngtReaderArea_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbeMngtReaderArea.SelectedIndexChanged
        Dim strDoorLocationArea As String
        Dim strSQL As String = ""
        Dim oleRdr As OleDb.OleDbDataReader


        cbeMngtReaderFloor.Text = ""
        cbeMngtReaders.Text = ""

        ' Single quotes are doubled so the value stays one literal inside N'...', e.g. O'Hara
        ' becomes O''Hara.
        strDoorLocationArea = Replace(cbeMngtReaderArea.Text, "'", "''")

        cbeMngtReaderFloor.Properties.Items.Clear()
        cbeMngtReaderFloor.Properties.Items.Add("")

        strSQL = ""
        ' The two halves match doors through their entry reader and their exit reader. A floor is
        ' listed only if a reader joins at least one of its doors, and UNION drops repeated
        ' floors.
        strSQL += " SELECT DISTINCT System_Device_Door.DoorLocationFloor"
        strSQL += " FROM System_Device_Reader INNER JOIN"
        strSQL += "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID And System_Device_Reader.ReaderID = System_Device_Door.DoorEntryReader"
        strSQL += " WHERE System_Device_Door.DoorLocationArea = N'" & strDoorLocationArea & "'"
        strSQL += " UNION"
        strSQL += " SELECT DISTINCT System_Device_Door.DoorLocationFloor"
        strSQL += " FROM System_Device_Reader INNER JOIN"
        strSQL += "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID And System_Device_Reader.ReaderID = System_Device_Door.DoorExitReader"
        strSQL += " WHERE System_Device_Door.DoorLocationArea = N'" & strDoorLocationArea & "'"
        strSQL += " ORDER BY DoorLocationFloor"

        oleRdr = DatabaseHelper.cmdExcuteReader(strSQL)

        ' If the helper returns Nothing, the floor list keeps only its blank entry.
        If Not oleRdr Is Nothing Then

            While oleRdr.Read()
                cbeMngtReaderFloor.Properties.Items.Add(oleRdr(0).ToString)
            End While

            oleRdr.Close()
        End If

    End Sub

    ''' <summary>
    ''' Changing the floor clears the reader text and lists the distinct reader names for the chosen
    ''' area and floor. The selected name is later used by btMealMngtReaderAdd_Click to look up the
    ''' reader's keys.
    ''' </summary>
    Private Sub cbeMngtReaderFloor_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbeMngtReaderFloor.SelectedIndexChanged
        Dim strDoorLocationArea, strDoorLocationFloor As String
        Dim strSQL As String = ""
        Dim oleRdr As OleDb.OleDbDataReader


        cbeMngtReaders.Text = ""

        strDoorLocationArea = Replace(cbeMngtReaderArea.Text, "'", "''")
        strDoorLocationFloor = Replace(cbeMngtReaderFloor.Text, "'", "''")

        cbeMngtReaders.Properties.Items.Clear()
        cbeMngtReaders.Properties.Items.Add("")

        strSQL = ""
        strSQL += " SELECT DISTINCT System_Device_Reader.ReaderName"
        strSQL += " FROM System_Device_Reader INNER JOIN"
        strSQL += "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID And System_Device_Reader.ReaderID = System_Device_Door.DoorEntryReader"
        strSQL += " WHERE System_Device_Door.DoorLocationArea = N'" & strDoorLocationArea & "' AND System_Device_Door.DoorLocationFloor = N'" & strDoorLocationFloor & "'"
        strSQL += " UNION"
        strSQL += " SELECT DISTINCT System_Device_Reader.ReaderName"
        strSQL += " FROM System_Device_Reader INNER JOIN"
        strSQL += "             System_Device_Door ON System_Device_Reader.SystemWorkID = System_Device_Door.SystemWorkID AND "
        strSQL += "             System_Device_Reader.DeviceID = System_Device_Door.DeviceID And System_Device_Reader.ReaderID = System_Device_Door.DoorExitReader"
        strSQL += " WHERE System_Device_Door.DoorLocationArea = N'" & strDoorLocationArea & "' AND System_Device_Door.DoorLocationFloor = N'" & strDoorLocationFloor & "'"
        strSQL += " ORDER BY ReaderName"

        oleRdr = DatabaseHelper.cmdExcuteReader(strSQL)

        If Not oleRdr Is Nothing Then

            While oleRdr.Read()
                cbeMngtReaders.Properties.Items.Add(oleRdr(0).ToString)
            End While

            oleRdr.Close()
        End If

    End Sub
#End Region
#Region "Tab Export Meal"

    ''' <summary>
    ''' Item 0 is the "all" entry; when it ends up checked, every other meal type is unchecked, so
    ''' "all" and specific types are never combined.
    ''' </summary>
    Private Sub clbMealType_ItemCheck(sender As System.Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbMealType.ItemCheck
        Dim index As Integer

        If Me.clbMealType.Items(0).CheckState = CheckState.Checked Then
            For index = 1 To Me.clbMealType.Items.Count - 1
                Me.clbMealType.Items(index).CheckState = CheckState.Unchecked
            Next
        ElseIf Me.clbMealType.Items(0).CheckState = CheckState.Unchecked Then

        End If
    End Sub

    ''' <summary>
    ''' Applies the same "all" rule to companies, then rebuilds the department list from the checked
    ''' companies and cascades to the cardholder list.
    ''' </summary>
    Private Sub clbMealCompany_ItemCheck(sender As System.Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbMealCompany.ItemCheck
        Dim index As Integer
        Dim strSQL As String = ""
        Dim blnOneSelected As Boolean
        Dim oleRdr As OleDb.OleDbDataReader

        blnOneSelected = False

        Cursor.Current = Cursors.WaitCursor

        If Me.clbMealCompany.Items(0).CheckState = CheckState.Checked Then
            For index = 1 To Me.clbMealCompany.Items.Count - 1
                Me.clbMealCompany.Items(index).CheckState = CheckState.Unchecked
            Next
        ElseIf Me.clbMealCompany.Items(0).CheckState = CheckState.Unchecked Then

        End If

        ' Both dependent lists are cleared first, so stale departments and people never remain
        ' under a changed company selection.
        clbMealCardHolder.Items.Clear()
        clbMealDepartment.Items.Clear()

        Me.clbMealDepartment.BeginUpdate()     'For running display now


        ' The WHERE clause is built only from checked items at index 1 and above. With two
        ' companies A and B checked, it becomes "WHERE CompanyName = N'A' OR CompanyName = N'B'".
        ' With none, or only "all", checked, there is no WHERE clause and every department is
        ' listed.
        strSQL = ""
        strSQL += " SELECT DISTINCT DepartmentName FROM Data_Person"

        For index = 1 To clbMealCompany.ItemCount - 1
            If Me.clbMealCompany.Items(index).CheckState = CheckState.Checked Then
                If blnOneSelected = False Then
                    strSQL += " WHERE"
                    blnOneSelected = True
                Else
                    strSQL += " OR"
                End If
                strSQL += " CompanyName = N'" & Replace(Me.clbMealCompany.Items(index).ToString, "'", "''") & "'"
            End If
        Next

        strSQL += " ORDER BY DepartmentName"

        oleRdr = DatabaseHelper.cmdExcuteReader(strSQL)


        ' citAll is added before the query rows, so index 0 stays the "all" entry that the
        ' ItemCheck handlers test.
        Me.clbMealDepartment.Items.Add(citAll)    'ALL ----------------------------

        If Not oleRdr Is Nothing Then

            While oleRdr.Read()
                Me.clbMealDepartment.Items.Add(oleRdr(0).ToString)
            End While

            oleRdr.Close()
        End If

        Me.clbMealDepartment.EndUpdate()       'For running display now

        ' Called directly with Nothing, since the handler ignores its arguments. The new
        ' department items are all unchecked, so the cardholder list is rebuilt unfiltered.
        clbMealDepartment_ItemCheck(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Uses the same pattern one level down: after the "all" rule, the cardholder list is rebuilt
    ''' from people in the checked departments, or from all people if none are checked.
    ''' </summary>
    Private Sub clbMealDepartment_ItemCheck(sender As System.Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbMealDepartment.ItemCheck
        Dim index As Integer
        Dim strSQL As String = ""
        Dim blnOneSelected As Boolean
        Dim oleRdr As OleDb.OleDbDataReader

        blnOneSelected = False

        Cursor.Current = Cursors.WaitCursor

        If Me.clbMealDepartment.Items(0).CheckState = CheckState.Checked Then
            For index = 1 To Me.clbMealDepartment.Items.Count - 1
                Me.clbMealDepartment.Items(index).CheckState = CheckState.Unchecked
            Next
        ElseIf Me.clbMealDepartment.Items(0).CheckState = CheckState.Unchecked Then

        End If

        clbMealCardHolder.Items.Clear()

        Me.clbMealCardHolder.BeginUpdate()     'For running display now

        strSQL = ""
        ' PersonID is selected, but only column 0, the last name, is added, so two people with the
        ' same last name show as two identical items.
        strSQL += " SELECT PersonLastName, PersonID FROM Data_Person"

        For index = 1 To clbMealDepartment.ItemCount - 1
            If Me.clbMealDepartment.Items(index).CheckState = CheckState.Checked Then
                If blnOneSelected = False Then
                    strSQL += " WHERE"
                    blnOneSelected = True
                Else
                    strSQL += " OR"
                End If
                strSQL += " DepartmentName = N'" & Replace(Me.clbMealDepartment.Items(index).ToString, "'", "''") & "'"
            End If
        Next


        strSQL += " ORDER BY PersonLastName"

        oleRdr = DatabaseHelper.cmdExcuteReader(strSQL)

        clbMealCardHolder.Items.Add(citAll)    'ALL ----------------------------

        If Not oleRdr Is Nothing Then

            While oleRdr.Read()
                clbMealCardHolder.Items.Add(oleRdr(0).ToString)
            End While

            oleRdr.Close()
        End If

        Me.clbMealCardHolder.EndUpdate()       'For running display now

    End Sub

    ''' <summary>
    ''' Applies the "all" rule to cardholders: checking item 0 unchecks every specific person.
    ''' </summary>
    Private Sub clbMealCardHolder_ItemCheck(sender As System.Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbMealCardHolder.ItemCheck
        Dim index As Integer

        If Me.clbMealCardHolder.Items(0).CheckState = CheckState.Checked Then
            For index = 1 To Me.clbMealCardHolder.Items.Count - 1
                Me.clbMealCardHolder.Items(index).CheckState = CheckState.Unchecked
            Next
        ElseIf Me.clbMealCardHolder.Items(0).CheckState = CheckState.Unchecked Then

        End If
    End Sub

#End Region
#Region "Tab Meal management Reader"
    ''' <summary>
    ''' Saves one meal setting for the selected reader. Both the reader and the meal type must be
    ''' chosen, otherwise a message is shown and nothing is written.
    ''' </summary>
    Private Sub btMealMngtReaderAdd_Click(sender As System.Object, e As System.EventArgs) Handles btMealMngtReaderAdd.Click
        Dim strReaderName As String
        Dim strSystemWorkID, strDeviceID, strReaderID As String
        Dim strMealType, strMealTypeName As String
        Dim strStartTime, strEndTime As String
        Dim strUnitPrice As String
        Dim strSQL As String

        If cbeMngtReaders.Text = "" Then
            MsgBox(msg0101, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            Exit Sub
        End If

        If cbeMngtReaderMealType.Text = "" Then
            MsgBox(msg0102, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VantagePoint")
            Exit Sub
        End If

        strReaderName = cbeMngtReaders.Text
        ' The three key parts are looked up by reader name, then quote-doubled for the statements
        ' below.
        strSystemWorkID = Replace(getFieldValue("SystemWorkID", "System_Device_Reader", "ReaderName", strReaderName), "'", "''")
        strDeviceID = Replace(getFieldValue("DeviceID", "System_Device_Reader", "ReaderName", strReaderName), "'", "''")
        strReaderID = Replace(getFieldValue("ReaderID", "System_Device_Reader", "ReaderName", strReaderName), "'", "''")

        ' MealType stores the position of the chosen entry as text, e.g. the third entry gives
        ' "2", which LoadMealManagementReaderList later shows as itm0102.
        strMealType = cbeMngtReaderMealType.SelectedIndex
        strMealTypeName = Replace(cbeMngtReaderMealType.Text, "'", "''")

        strUnitPrice = Replace(CStr(teMngtReaderUnitPrice.EditValue), "'", "''")

        ' Times are saved as HHmmss, e.g. 7:30 AM becomes "073000", the layout the grid query
        ' splits back into "07:30:00".
        strStartTime = Format(teMngtReaderStartTime.Time, "HHmmss")
        strEndTime = Format(teMngtReaderEndTime.Time, "HHmmss")

        ' Deleting first, then inserting, turns the save into a replace for this reader and meal
        ' type. Rows for the reader's other meal types are left alone.
        strSQL = "DELETE FROM Meal_Management_Info"
        strSQL += " WHERE SystemWorkID = N'" & strSystemWorkID & "' AND DeviceID = N'" & strDeviceID & "' AND ReaderID = N'" & strReaderID & "'"
        strSQL += " AND MealType = N'" & strMealType & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)


        strSQL = "INSERT INTO Meal_Management_Info"
        strSQL += "(SystemWorkID, DeviceID, ReaderID, MealType, MealTypeName, UnitPrice, StartTime, EndTime)"
        strSQL += " VALUES("
        strSQL += "N'" & strSystemWorkID & "',"
        strSQL += "N'" & strDeviceID & "',"
        strSQL += "N'" & strReaderID & "',"
        strSQL += "N'" & strMealType & "',"
        strSQL += "N'" & strMealTypeName & "',"
        strSQL += "N'" & strUnitPrice & "',"
        strSQL += "N'" & strStartTime & "',"
        strSQL += "N'" & strEndTime & "')"

        DatabaseHelper.cmdExcuteNonQuery(strSQL)


        ' The reader is flagged with ReaderFuncType 'M' each time a meal setting is saved for it.
        strSQL = "UPDATE System_Device_Reader"
        strSQL += " SET ReaderFuncType = N'M'"
        strSQL += " WHERE SystemWorkID = N'" & strSystemWorkID & "' AND DeviceID = N'" & strDeviceID & "' AND ReaderID = N'" & strReaderID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' The grid is reloaded before the inputs are cleared, so the saved row appears with its
        ' meal type text converted.
        LoadMealManagementReaderList()

        ClearMealManagementReaderInfo()

        'Saved successfully! (S00)
        MsgBox(msg0004, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")

    End Sub
#End Region
End Class
