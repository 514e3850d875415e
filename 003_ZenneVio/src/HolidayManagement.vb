Imports System.Data.OleDb
Imports CyteTecon

''' <summary>
''' Form for editing named holiday sets: one System_Holiday_Master row per set, keyed by a
''' three-digit HolidayID, plus one System_Holiday_Detail row for each date listed in lbcHolidays.
''' </summary>
Public Class HolidayManagement
    ''' <summary>
    ''' True while the editor holds a set that is not yet stored; SaveInfoData inserts a master row
    ''' when it is True and updates the row keyed by strGinfoID when it is False, then sets it to
    ''' False.
    ''' </summary>
    Dim bInfoNew As Boolean
    Public intGInfoType As Integer
    ''' <summary>
    ''' HolidayID of the set being edited, such as "008". ShowHolidayList sets it from the name
    ''' lookup and SaveInfoData sets it on insert; every detail delete and insert is keyed by it.
    ''' </summary>
    Dim strGinfoID As String
    ''' <summary>
    ''' Name as last loaded or saved. SaveInfoData compares it with the name box so that saving an
    ''' existing set under its own name skips the duplicate check.
    ''' </summary>
    Dim strGInfoName As String
    ''' <summary>
    ''' Cleared together with lbcHolidays; the dates that get saved are read from lbcHolidays, not
    ''' from this list.
    ''' </summary>
    Dim arHolidayList As New ArrayList

#Region "LoadLanguageXml"
    ''' <summary>
    ''' Message texts filled from the HolidayManagementMessage table of the language file; they stay
    ''' Nothing until LoadLanguageXml has run.
    ''' </summary>
    Dim msg0001 As String
    Dim msg0002 As String
    Dim msg0003 As String
    Dim msg0004 As String
    Dim msg0005 As String
    Dim msg0006 As String
    Dim msg0007 As String
    Dim msg0008 As String
    ''' <summary>
    ''' Reads the language XML from the startup folder into a DataSet and copies each named column
    ''' onto the control caption or msg field with the same name. If a table has several rows, the
    ''' last row wins, and a missing column makes the row indexer throw.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strFileName As String = ""
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim idx As Integer = 0

        strFileName = Application.StartupPath + "/" + strLanguageFile
        ds = XmlHelper.ReadXMLFile(strFileName)

        Cursor.Current = Cursors.WaitCursor
        ' Layout updates are held back while captions change, so the layout control recalculates
        ' once at EndUpdate.
        Me.LayoutControlBasicInfo.BeginUpdate()

        Dim dr As DataRow
        For Each dt In ds.Tables
            For Each dr In dt.Rows
                If dt.TableName = "HolidayManagementForm" Then
                    lbSetupTitle.Text = dr("lbSetupTitle").ToString.Trim
                    lkExit.Text = dr("lkExit").ToString.Trim
                    btInfoNew.Text = dr("btInfoNew").ToString.Trim
                    btInfoSave.Text = dr("btInfoSave").ToString.Trim
                    btInfoDelete.Text = dr("btInfoDelete").ToString.Trim

                    grpHoliday.Text = dr("grpHoliday").ToString.Trim
                    lblHolidayName.Text = dr("lblHolidayName").ToString.Trim
                    lblHoliday.Text = dr("lblHoliday").ToString.Trim

                ElseIf dt.TableName = "HolidayManagementMessage" Then
                    msg0001 = dr("msg0001").ToString.Trim
                    msg0002 = dr("msg0002").ToString.Trim
                    msg0003 = dr("msg0003").ToString.Trim
                    msg0004 = dr("msg0004").ToString.Trim
                    msg0005 = dr("msg0005").ToString.Trim
                    msg0006 = dr("msg0006").ToString.Trim
                    msg0007 = dr("msg0007").ToString.Trim
                    msg0008 = dr("msg0008").ToString.Trim
                End If
            Next dr
        Next dt

        Me.LayoutControlBasicInfo.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

#End Region

    ''' <summary>
    ''' Clears the name, the date pickers and the date list for a fresh entry; it does not change
    ''' which inputs are enabled, so callers pair it with AllInputEnable.
    ''' </summary>
    Private Sub NewInfoData()
        Me.teHolidayName.Enabled = True
        Me.teHolidayName.Text = ""
        Me.cbeHolidayMonth.Text = ""
        Me.cbeHolidayDay.Text = ""
        arHolidayList.Clear()
        Me.lbcHolidays.Items.Clear()
    End Sub

    Private Sub AllInputEnable()
        Me.teHolidayName.Enabled = True
        Me.cbeHolidayMonth.Enabled = True
        Me.cbeHolidayDay.Enabled = True
        Me.btAdd.Enabled = True
        Me.btRemove.Enabled = True
        Me.btInfoSave.Enabled = True
        Me.btInfoDelete.Enabled = True

    End Sub

    ''' <summary>
    ''' Used at load and after a delete, so nothing can be edited until a set is chosen or New is
    ''' pressed.
    ''' </summary>
    Private Sub AllInputDisable()
        Me.teHolidayName.Text = ""
        Me.teHolidayName.Enabled = False
        Me.cbeHolidayMonth.Text = ""
        Me.cbeHolidayDay.Text = ""
        Me.cbeHolidayMonth.Enabled = False
        Me.cbeHolidayDay.Enabled = False
        Me.btAdd.Enabled = False
        Me.btRemove.Enabled = False
        Me.btInfoSave.Enabled = False
        Me.btInfoDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Refills the cbHoliday drop-down with every HolidayName in the master table; clearing it
    ''' first keeps reloads after a save or delete from adding the names twice.
    ''' </summary>
    Private Sub setHolidayList()
        Dim drConfig As OleDbDataReader
        Dim strSQL As String = ""
        strSQL = "SELECT HolidayName FROM System_Holiday_Master"
        drConfig = DatabaseHelper.cmdExcuteReader(strSQL)
        Me.cbHoliday.Properties.Items.Clear()
        While drConfig.Read
            Me.cbHoliday.Properties.Items.Add(drConfig("HolidayName").ToString)
        End While
        drConfig.Close()
    End Sub

    ''' <summary>
    ''' Loads captions, locks the inputs and fills the combo. Then, if button 1, 2 or 3 on the
    ''' ZenneVio form has focus and its matching list shows a name, that set is opened; otherwise
    ''' the editor stays disabled.
    ''' </summary>
    Private Sub BasicInformation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DevExpress.UserSkins.BonusSkins.Register()
        Me.Text = "Holiday Information :: VantagePoint"
        LoadLanguageXml(Common.gLanguage)
        bInfoNew = True
        AllInputDisable()
        setGridInitialize()
        setHolidayList()
        arHolidayList.Clear()
        Me.lbcHolidays.Items.Clear()
        If ZenneVio.btHoliday1.Focused Then
            If Not ZenneVio.cmbHoliday1List.Text = "" Then
                ShowHolidayList(ZenneVio.cmbHoliday1List.Text)
            End If
        ElseIf ZenneVio.btHoliday2.Focused Then
            If Not ZenneVio.cmbHoliday2List.Text = "" Then
                ShowHolidayList(ZenneVio.cmbHoliday2List.Text)
            End If
        ElseIf ZenneVio.btHoliday3.Focused Then
            If Not ZenneVio.cmbHoliday3List.Text = "" Then
                ShowHolidayList(ZenneVio.cmbHoliday3List.Text)
            End If
        End If
        ErrorProvider1.ClearErrors()
    End Sub

    Private Sub BasicInformation_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing strGinfoID means a following save inserts under a freshly computed ID instead of
    ''' touching the previously loaded rows.
    ''' </summary>
    Private Sub btInfoNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInfoNew.Click

        bInfoNew = True
        strGinfoID = ""
        AllInputEnable()
        NewInfoData()
        cbHoliday.Text = ""
    End Sub

    Private Sub btInfoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInfoSave.Click
        If ValidCheckInput() = False Then
            Exit Sub
        End If

        SaveInfoData()
        ' SaveInfoData sets bInfoNew to False and strGInfoName to the typed name only when it
        ' finishes, so this exit is taken when it stopped on a duplicate name; for example, a new
        ' set named like an existing one leaves bInfoNew True.
        If bInfoNew = True Or Not strGInfoName = teHolidayName.Text Then
            Exit Sub
        End If
        ' Reloads the combo so a new or renamed set appears, then resets the editor to a blank new
        ' entry.
        setHolidayList()
        cbHoliday.Text = ""
        btInfoNew_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Needs a non-blank name and a Yes answer; the rows removed are chosen by strGinfoID, not by
    ''' the typed name.
    ''' </summary>
    Private Sub btInfoDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInfoDelete.Click
        If ValidCheckInput() = False Then
            Exit Sub
        End If
        Dim iRet As Integer = 0
        iRet = MsgBox(msg0004, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If iRet = vbNo Then
            Exit Sub
        End If

        DeleteInfoData()
        cbHoliday.Text = ""
        AllInputDisable()
    End Sub

    Private Sub lkExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Choosing a name in the combo loads that set's dates and switches the editor into update
    ''' mode.
    ''' </summary>
    Private Sub cbInfoType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHoliday.SelectedIndexChanged
        ShowHolidayList(cbHoliday.Text)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Revalidates on every edit, so the error marker on the name box appears or clears as the user
    ''' types.
    ''' </summary>
    Private Sub teHolidayName_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teHolidayName.EditValueChanged
        ValidCheckInput()
    End Sub

    Private Sub teHolidayName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles teHolidayName.KeyPress
        ' Enter saves the master row and all listed dates at once, through the same duplicate
        ' check as the Save path.
        If e.KeyChar = vbCr Then
            SaveInfoData()
        End If
    End Sub

    ''' <summary>
    ''' Month and day must both be chosen; each empty one gets its own error marker and stops the
    ''' add. The parts are joined as month/day, so month 03 and day 15 give "03/15".
    ''' </summary>
    Private Sub btAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAdd.Click
        If cbeHolidayMonth.Text = "" Then
            ErrorProvider1.SetError(cbeHolidayMonth, "날짜를 입력하세요")
            Exit Sub
        End If

        If cbeHolidayDay.Text = "" Then
            ErrorProvider1.SetError(cbeHolidayDay, "날짜를 선택하세요")
            Exit Sub
        End If

        Dim sDate As String
        sDate = cbeHolidayMonth.Text + cbeHolidayDay.Text

        addHolidayList(cbeHolidayMonth.Text + "/" + cbeHolidayDay.Text)
    End Sub

    Private Sub btRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemove.Click
        deleteHolidayList()
    End Sub

    ''' <summary>
    ''' The duplicate-name check runs for every new set, but for an existing set only when the name
    ''' was changed. The master row is written first, then SaveInfoDataDetail rewrites the dates
    ''' under the same strGinfoID.
    ''' </summary>
    Private Sub SaveInfoData()
        Dim strName As String
        Dim strInfo As String
        Dim lGinfoID As Long

        strName = teHolidayName.Text

        If bInfoNew = True Then
            If CheckInfoNameDuplicate(strName) = True Then
                MsgBox(msg0002, MsgBoxStyle.Information, "VantagePoint")
                Exit Sub
            End If
        Else
            If Not strGInfoName = strName Then
                If CheckInfoNameDuplicate(strName) = True Then
                    MsgBox(msg0002, MsgBoxStyle.Information, "VantagePoint")
                    Exit Sub
                End If
            End If
        End If

        If bInfoNew = True Then
            lGinfoID = CheckMaxID()
            ' The new ID is the current maximum plus one, padded to three digits; a maximum of 7
            ' gives "008".
            strGinfoID = Format(lGinfoID + 1, "000")
            strInfo = "INSERT INTO System_Holiday_Master"
            strInfo = strInfo + " (HolidayID, HolidayName, HolidayMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strInfo = strInfo + " VALUES("
            strInfo = strInfo + "N'" + strGinfoID + "',"
            ' Single quotes are doubled so a name such as New Year's stays inside the N'...'
            ' literal.
            strInfo = strInfo + "N'" + Replace(strName, "'", "''") + "',"
            strInfo = strInfo + "N'" + "" + "',"
            strInfo = strInfo + "N'" + Format(Now, "yyyy-MM-dd HH:mm:ss") + "',"
            strInfo = strInfo + "N'" + Common.gLoginID + "',"
            strInfo = strInfo + "N'" + "127.0.0.1" + "')"
        Else
            strInfo = "UPDATE System_Holiday_Master SET"
            strInfo = strInfo + " HolidayName = N'" + Replace(strName, "'", "''") + "',"
            strInfo = strInfo + " HolidayMemo = N'',"
            strInfo = strInfo + " LastUpdateDateTime = N'" + Format(Now, "yyyy-MM-dd HH:mm:ss") + "',"
            strInfo = strInfo + " LastUpdateLoginID = N'" + Common.gLoginID + "',"
            strInfo = strInfo + " LastUpdateIP = N'" + "192.0.0.1" + "'"
            strInfo = strInfo + " WHERE HolidayID ="
            strInfo = strInfo + "N'" + strGinfoID + "'"
        End If

        ' The master row goes in before the detail rows because those rows use strGinfoID, which
        ' the insert path has only just set.
        DatabaseHelper.cmdExcuteNonQuery(strInfo)
        SaveInfoDataDetail()

        ' Recorded only after a complete save, so btInfoSave_Click can tell a finished save from a
        ' stop on a duplicate name.
        strGInfoName = strName
        bInfoNew = False

        MsgBox(msg0003, MsgBoxStyle.Information, "VantagePoint")
    End Sub

    ''' <summary>
    ''' Replaces the set's dates wholesale: it deletes every detail row for strGinfoID, then inserts
    ''' one row per list item with the slash removed, so "03/15" is stored as "0315". An empty list
    ''' leaves the set with no dates.
    ''' </summary>
    Private Sub SaveInfoDataDetail()
        Dim i As Integer
        Dim strInfo As String
        Dim strHoliday As String

        strInfo = "DELETE FROM System_Holiday_Detail"
        strInfo = strInfo + " WHERE HolidayID ="
        strInfo = strInfo + "N'" + strGinfoID + "'"
        DatabaseHelper.cmdExcuteNonQuery(strInfo)

        If lbcHolidays.ItemCount > 0 Then
            For i = 0 To lbcHolidays.ItemCount - 1
                strHoliday = lbcHolidays.Items(i)
                strHoliday = strHoliday.Replace("/", "")

                strInfo = "INSERT INTO System_Holiday_Detail"
                strInfo = strInfo + " (HolidayID, HolidayDate, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strInfo = strInfo + " VALUES("
                strInfo = strInfo + "N'" + strGinfoID + "',"
                strInfo = strInfo + "N'" + strHoliday + "',"
                strInfo = strInfo + "N'" + Format(Now, "yyyy-MM-dd HH:mm:ss") + "',"
                strInfo = strInfo + "N'" + Common.gLoginID + "',"
                strInfo = strInfo + "N'" + "127.0.0.1" + "')"
                DatabaseHelper.cmdExcuteNonQuery(strInfo)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Deletes the master row and then its detail rows, clears the editor and reloads the combo so
    ''' the removed name disappears.
    ''' </summary>
    Private Sub DeleteInfoData()
        Dim strSQL As String = ""
        strSQL = "DELETE FROM System_Holiday_Master"
        strSQL = strSQL & " WHERE HolidayID = N'" & strGinfoID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        strSQL = "DELETE FROM System_Holiday_Detail"
        strSQL = strSQL & " WHERE HolidayID = N'" & strGinfoID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        NewInfoData()
        setHolidayList()
        MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
    End Sub
    ''' <summary>
    ''' Shows the name and looks up its ID through CommonFunctions.getID. When the name is blank or
    ''' has no ID, it returns after overwriting strGInfoName and strGinfoID but before the mode or
    ''' the date list changes. Otherwise it switches to update mode and lists the stored dates.
    ''' </summary>
    Public Sub ShowHolidayList(ByVal strName As String)
        Dim drGroup As OleDbDataReader
        Dim strSQL As String = ""

        Dim strHoliday As String
        Cursor.Current = Cursors.WaitCursor

        teHolidayName.Text = strName
        strGInfoName = strName
        strGinfoID = CommonFunctions.getID("", strName, "Holiday")

        If strName = "" Or strGinfoID = "" Then
            Exit Sub
        End If

        bInfoNew = False
        AllInputEnable()

        strSQL = "SELECT * FROM System_Holiday_Detail where HolidayID = N'" & strGinfoID & "' ORDER BY HolidayDate"
        drGroup = DatabaseHelper.cmdExcuteReader(strSQL)
        lbcHolidays.Items.Clear()


        While drGroup.Read()
            strHoliday = drGroup("HolidayDate").ToString
            ' Mid is 1-based, so characters 1-2 are the month and 3-4 the day; "0315" is shown as
            ' "03/15".
            lbcHolidays.Items.Add(Mid(strHoliday, 1, 2) + "/" + Mid(strHoliday, 3, 2))
        End While

        drGroup.Close()
        ' With zero-padded "MM/DD" text, ascending text order matches calendar order.
        lbcHolidays.SortOrder = SortOrder.Ascending
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Holder for one holiday date string, readable and writable through datHolidayDate.
    ''' </summary>
    Public Class HolidayList
#Region " Declarations "
        Private _datHolidayDate As String
#End Region
#Region " Initialization "
        Public Sub New(ByVal datHolidayDate As String)
            Me._datHolidayDate = datHolidayDate
        End Sub
#End Region
#Region " Properties "
        Public Property datHolidayDate() As String
            Get
                Return Me._datHolidayDate
            End Get
            Set(ByVal value As String)
                Me._datHolidayDate = value
            End Set
        End Property
#End Region
    End Class

    ''' <summary>
    ''' A date already in the list is ignored, so adding "03/15" twice leaves one entry and one
    ''' detail row.
    ''' </summary>
    Private Sub addHolidayList(ByVal strDate As String)
        If Me.lbcHolidays.Items.IndexOf(strDate) >= 0 Then
            Exit Sub
        End If
        Me.lbcHolidays.Items.Add(strDate)
        Me.lbcHolidays.SortOrder = SortOrder.Ascending
    End Sub

    ''' <summary>
    ''' Selected items are copied first and then removed by value, because removing while walking
    ''' SelectedIndices would shift the remaining indices.
    ''' </summary>
    Private Sub deleteHolidayList()
        Dim i As Integer
        Dim arTemp As New ArrayList
        If lbcHolidays.ItemCount > 0 Then
            For Each i In lbcHolidays.SelectedIndices
                arTemp.Add(lbcHolidays.Items(i))
            Next
            Dim obj As Object
            For Each obj In arTemp
                lbcHolidays.Items.Remove(obj)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The only rule is a name that is not blank after trimming. Clearing first also removes the
    ''' date markers set by btAdd_Click.
    ''' </summary>
    Private Function ValidCheckInput() As Boolean
        ErrorProvider1.ClearErrors()

        If Trim(teHolidayName.Text) = "" Then
            ValidCheckInput = False
            ErrorProvider1.SetError(teHolidayName, msg0007)
            Exit Function
        End If

        Return True
    End Function

    ''' <summary>
    ''' cmdExcuteScalar returns the first column of the first matching row, so any row with exactly
    ''' this name counts as a duplicate, and no row gives Nothing.
    ''' </summary>
    Private Function CheckInfoNameDuplicate(ByVal strName As String) As Boolean

        Dim strSQL As String = ""
        strSQL = "SELECT * FROM System_Holiday_Master WHERE HolidayName = N'" & Replace(strName, "'", "''") & "'"
        Dim gInfo As Object = DatabaseHelper.cmdExcuteScalar(strSQL)
        If gInfo = Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' An empty table gives DBNull from MAX, which becomes 0, so the first ID saved is "001". Text
    ''' such as "007" is converted to the number 7.
    ''' </summary>
    Private Function CheckMaxID() As Long
        Dim lGinfoID As Long
        Dim strSQL As String = ""
        strSQL = "SELECT MAX(HolidayID) FROM System_Holiday_Master"
        Dim gInfo As Object = DatabaseHelper.cmdExcuteScalar(strSQL)

        If IsDBNull(gInfo) Then
            lGinfoID = 0
        Else
            lGinfoID = gInfo.ToString
        End If
        Return lGinfoID
    End Function

    ''' <summary>
    ''' Called from the load handler; it has no body.
    ''' </summary>
    Private Sub setGridInitialize()

    End Sub
End Class
