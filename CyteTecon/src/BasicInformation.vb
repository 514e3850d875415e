''' <summary>
''' The dialog that keeps the names the other forms choose from (intGInfoType): 0 companies, 1 departments,
''' 2 titles (Data_Company, Data_Department, Data_Title, numbered by the database), 3 areas and 4 floors
''' (Data_Area, Data_AreaFloor). New, then Save adds a name; choosing one, Save renames it and Delete removes it.
''' </summary>
Public Class BasicInformation

    ''' <summary>
    ''' Chooses the list (0 to 4) and must be set before the form loads: InfoTable, InfoNameField
    ''' and the title each index a five-entry array with it, so any other value throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public intGInfoType As Integer

    ''' <summary>
    ''' True while no existing name is chosen: Save then inserts rather than updates, and Delete
    ''' does nothing.
    ''' </summary>
    Private bInfoNew As Boolean = True
    ''' <summary>
    ''' The name as it was when chosen; updates and deletes find their row by it, so a rename
    ''' changes the row that held this old name.
    ''' </summary>
    Private strGInfoName As String = ""
    Private msg0001, msg0002, msg0003, msg0004 As String

    ' The table and name column of the list shown.
    Private ReadOnly Property InfoTable As String
        Get
            ' Entry i here pairs with entry i of InfoNameField, e.g. type 4 reads the Floor column
            ' of Data_AreaFloor.
            Return {"Data_Company", "Data_Department", "Data_Title", "Data_Area", "Data_AreaFloor"}(intGInfoType)
        End Get
    End Property

    Private ReadOnly Property InfoNameField As String
        Get
            Return {"CompanyName", "DepartmentName", "TitleName", "AreaName", "Floor"}(intGInfoType)
        End Get
    End Property

    Private Sub BasicInformation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Read before the list fills, since the messages Save and Delete show come from it.
        LoadLanguageXml(gLanguage)
        setInfoList()
        NewInfoData()
    End Sub

    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim ds As DataSet = XmlHelper.ReadXMLFile(Application.StartupPath & "/" & strLanguageFile)

        For Each dt As DataTable In ds.Tables
            For Each dr As DataRow In dt.Rows
                If dt.TableName = "BasicInformationForm" Then
                    ' The title follows the same index, e.g. type 1 shows the itmDepartment text.
                    lbSetupTitle.Text = dr({"itmCompany", "itmDepartment", "itmTitle", "itmArea", "itmFloor"}(intGInfoType)).ToString.Trim
                    lblInfoName.Text = dr("lblInfoName").ToString.Trim
                    btInfoNew.Text = dr("btInfoNew").ToString.Trim
                    btInfoSave.Text = dr("btInfoSave").ToString.Trim
                    btInfoDelete.Text = dr("btInfoDelete").ToString.Trim
                    lkExit.Text = dr("lkExit").ToString.Trim
                ElseIf dt.TableName = "BasicInformationMessage" Then
                    msg0001 = dr("msg0001").ToString.Trim
                    msg0002 = dr("msg0002").ToString.Trim
                    msg0003 = dr("msg0003").ToString.Trim
                    msg0004 = dr("msg0004").ToString.Trim
                End If
            Next
        Next
        Me.Text = lbSetupTitle.Text
    End Sub

    Private Sub setInfoList()
        cbInfo.Items.Clear()
        ' The combo holds only names, so edits and deletes key on the name, not on a database ID.
        Dim cmd As New OleDbCommand("SELECT " & InfoNameField & " FROM " & InfoTable & " ORDER BY " & InfoNameField, gDatabaseConnection)
        Using rd As OleDbDataReader = cmd.ExecuteReader()
            While rd.Read
                cbInfo.Items.Add(rd(0).ToString)
            End While
        End Using
    End Sub

    Private Sub NewInfoData()
        bInfoNew = True
        strGInfoName = ""
        ' Raises SelectedIndexChanged, which returns at once on -1, so new mode stays in place.
        cbInfo.SelectedIndex = -1
        teInfoName.Text = ""
        btInfoDelete.Enabled = False
    End Sub

    Private Sub cbInfo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbInfo.SelectedIndexChanged
        If cbInfo.SelectedIndex < 0 Then Return
        bInfoNew = False
        strGInfoName = cbInfo.Text
        teInfoName.Text = strGInfoName
        btInfoDelete.Enabled = True
    End Sub

    Private Sub btInfoNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btInfoNew.Click
        NewInfoData()
    End Sub

    Private Sub btInfoSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btInfoSave.Click
        Dim strName As String = teInfoName.Text.Trim
        If strName = "" Then
            MsgBox(msg0001, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        ' A duplicate is refused unless it is the chosen name itself, so saving an unchanged name
        ' passes; the check runs against the list as last loaded.
        If strName <> strGInfoName AndAlso cbInfo.Items.Contains(strName) Then
            MsgBox(msg0002, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        Dim cmd As New OleDbCommand("", gDatabaseConnection)
        If bInfoNew Then
            ' Only companies, departments and titles (0-2) carry the LastUpdate columns; areas and
            ' floors store the name alone.
            If intGInfoType <= 2 Then
                cmd.CommandText = "INSERT INTO " & InfoTable & " (" & InfoNameField & ", LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (?, ?, ?, ?)"
            Else
                cmd.CommandText = "INSERT INTO " & InfoTable & " (" & InfoNameField & ") VALUES (?)"
            End If
        Else
            cmd.CommandText = "UPDATE " & InfoTable & " SET " & InfoNameField & " = ?" & If(intGInfoType <= 2, ", LastUpdateDateTime = ?, LastUpdateLoginID = ?, LastUpdateIP = ?", "") & " WHERE " & InfoNameField & " = ?"
        End If
        ' OleDb binds ? by position, not by name, so parameters go in the order the text lists
        ' them: name, the three update values, then the old name of the WHERE clause, e.g. an
        ' update of type 3 gets just name and old name.
        cmd.Parameters.AddWithValue("@Name", strName)
        If intGInfoType <= 2 Then
            cmd.Parameters.AddWithValue("@DateTime", Format(Now, "yyyy-MM-dd HH:mm:ss"))
            cmd.Parameters.AddWithValue("@LoginID", gLoginID)
            cmd.Parameters.AddWithValue("@IP", gLocalIP)
        End If
        If Not bInfoNew Then cmd.Parameters.AddWithValue("@OldName", strGInfoName)
        cmd.ExecuteNonQuery()

        setInfoList()
        ' Selecting the saved name raises SelectedIndexChanged and switches to edit mode, so a
        ' second Save renames rather than inserts again.
        cbInfo.SelectedIndex = cbInfo.Items.IndexOf(strName)
        MsgBox(msg0003, MsgBoxStyle.Information, Me.Text)
    End Sub

    Private Sub btInfoDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btInfoDelete.Click
        If bInfoNew Then Exit Sub
        If MsgBox(msg0004, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Me.Text) <> MsgBoxResult.Yes Then Exit Sub

        Dim cmd As New OleDbCommand("DELETE FROM " & InfoTable & " WHERE " & InfoNameField & " = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@Name", strGInfoName)
        cmd.ExecuteNonQuery()

        setInfoList()
        ' Back to new mode, since the deleted name has left the list.
        NewInfoData()
    End Sub

    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Me.Close()
    End Sub

End Class
