''' <summary>
''' The login of every program: the dialog (user ID and password) or AutoLogin with the command line's
''' id and password. A user logs in when Security_User_Master holds that id with that password.
''' </summary>
Public Class Login

    Private msg0001 As String

    Private Sub Login_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The settings are read from Setup.xml once, at the program's first login.
        If gLanguage = "" Then
            LoadSetupXml()
        End If
        LoadLanguageXml(gLanguage)
    End Sub

    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim ds As DataSet = XmlHelper.ReadXMLFile(Application.StartupPath & "/" & strLanguageFile)

        For Each dt As DataTable In ds.Tables
            For Each dr As DataRow In dt.Rows
                If dt.TableName = "LoginForm" Then
                    Me.Text = dr("Title").ToString.Trim
                    lbUserID.Text = dr("lbUserID").ToString.Trim
                    lbPassword.Text = dr("lbPassword").ToString.Trim
                    btOK.Text = dr("btOK").ToString.Trim
                    btCancel.Text = dr("btCancel").ToString.Trim
                ElseIf dt.TableName = "LoginFormMessage" Then
                    msg0001 = dr("msg0001").ToString.Trim
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Logs in without the dialog (a program started with "id password"); False when they don't match.
    ''' </summary>
    Public Function AutoLogin(ByVal strLoginID As String, ByVal strPassword As String) As Boolean
        Return CheckLogin(strLoginID, strPassword)
    End Function

    Private Function CheckLogin(ByVal strLoginID As String, ByVal strPassword As String) As Boolean

        ConnectDatabase()

        Dim cmd As New OleDbCommand("SELECT UserName FROM Security_User_Master WHERE UserID = ? AND UserPassword = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@UserID", strLoginID)
        cmd.Parameters.AddWithValue("@UserPassword", strPassword)

        Dim objName As Object = Nothing
        Try
            objName = cmd.ExecuteScalar()
        Catch ex As Exception
            Console.Error.WriteLine("Login: " & ex.Message)
        End Try

        If objName Is Nothing Then
            Return False
        End If

        gLoginID = strLoginID
        gLoginName = objName.ToString
        gLoginPassword = strPassword

        UserAccountAuthorityList(strLoginID)

        Return True

    End Function

    Private Sub btOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOK.Click
        If CheckLogin(Trim(teUserID.Text), tePassword.Text) = True Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MsgBox(msg0001, MsgBoxStyle.Exclamation, Me.Text)
            tePassword.Text = ""
            tePassword.Focus()
        End If
    End Sub

    Private Sub btCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Environment.Exit(0)
    End Sub

End Class
