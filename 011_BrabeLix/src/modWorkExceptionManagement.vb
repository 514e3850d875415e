' Manages the work exception codes kept in the Time_ExceptionCode table. InitControl fills the
' form's read-only grid, CheckValidation and CheckNameDuplicate vet a name, and NewData, SaveData
' and DeleteData write rows with SQL built from string literals. The three public fields carry
' state between calls: after an insert or update they hold the code's ID and name, and the
' new-record flag is cleared. SaveData updates the row whose ID sits in
' gWorkExceptionCodeGlobalID, so that field must name the edited record before it is called.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports CyteTecon

Module modWorkExceptionManagement

    ''' <summary>
    ''' Set False by NewData and SaveData once a row is written; nothing in this module sets it
    ''' True.
    ''' </summary>
    Public bWorkExceptionCodeNew As Boolean
    Public gWorkExceptionCodeGlobalID As Integer
    Public gWorkExceptionCodeGlobalName As String

    ''' <summary>
    ''' Carries one code from the form to the write methods; ID becomes the ExceptionWorkID key.
    ''' </summary>
    Structure WorkExceptionCode
        Dim ID As Integer
        Dim strExceptionCodeName As String
    End Structure

    Public Sub InitControl()

        Dim strSQL As String
        Dim dtsTemp As DataSet

        Dim frm As WorkExceptionManagement

        frm = WorkExceptionManagement

        With frm

            .tbWorkExceptionCodeName.Text = ""
            .tbWorkExceptionCodeName.Properties.MaxLength = 50

        End With

        strSQL = "SELECT ExceptionWorkID, ExceptionCodeName FROM Time_ExceptionCode"

        dtsTemp = DatabaseHelper.cmdGetDataSet(strSQL, "WorkExceptionCode")

        With frm

            .gvWorkExceptionCodeList.BeginUpdate()

            ' The view's columns follow the SELECT order, so column 0 is ExceptionWorkID and
            ' column 1 is ExceptionCodeName, which the hide and caption lines below rely on.
            .grdWorkExceptionCodeList.DataSource = dtsTemp.Tables(0).DefaultView

            .gvWorkExceptionCodeList.OptionsBehavior.Editable = False
            .gvWorkExceptionCodeList.Columns(0).Visible = False

            .gvWorkExceptionCodeList.Columns(1).Caption = col0307
            .gvWorkExceptionCodeList.BestFitColumns()

            .gvWorkExceptionCodeList.EndUpdate()

        End With

        frm = Nothing

    End Sub

    Public Function GetMaxID() As Integer

        Dim strSQL As String
        Dim objResult As Object

        strSQL = "SELECT MAX(ExceptionWorkID) FROM Time_ExceptionCode"
        objResult = DatabaseHelper.cmdExcuteScalar(strSQL)

        ' MAX over an empty table yields NULL, seen here as DBNull, so an empty table gives 0;
        ' with IDs 3 and 7 stored the result is 7.
        If IsDBNull(objResult) Then
            GetMaxID = 0
        Else
            GetMaxID = CInt(objResult.ToString)
        End If

    End Function

    Public Function CheckNameDuplicate(ByVal strT As String) As Boolean

        Dim strSQL As String
        Dim objResult As Object

        ' Quotes are doubled so a name such as O'Neil stays one literal, written as O''Neil.
        strSQL = "SELECT ExceptionCodeName FROM Time_ExceptionCode WHERE ExceptionCodeName = N'" & Replace(strT, "'", "''") & "'"
        objResult = DatabaseHelper.cmdExcuteScalar(strSQL)

        ' Only a Nothing result counts as no match; any value that comes back means the name
        ' exists.
        If objResult Is Nothing Then
            CheckNameDuplicate = False
            Exit Function
        End If

        CheckNameDuplicate = True

    End Function

    Public Function NewData(ByVal workexceptioncode As WorkExceptionCode) As Boolean

        Dim strSQL As String

        strSQL = "INSERT INTO Time_ExceptionCode(ExceptionWorkID, ExceptionCodeName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
        strSQL += "N'" & workexceptioncode.ID & "',"
        strSQL += "N'" & Replace(workexceptioncode.strExceptionCodeName, "'", "''") & "',"
        strSQL += "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
        strSQL += "N'" & Replace(Common.gLoginID, "'", "''") & "',"
        strSQL += "N'127.0.0.1')"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        gWorkExceptionCodeGlobalName = workexceptioncode.strExceptionCodeName
        gWorkExceptionCodeGlobalID = workexceptioncode.ID

        bWorkExceptionCodeNew = False

        Return True

    End Function

    Public Function SaveData(ByVal workexceptioncode As WorkExceptionCode) As Boolean

        Dim strSQL As String

        strSQL = "UPDATE Time_ExceptionCode"
        ' The SET may change the ID, but the WHERE below finds the row by the ID stored before
        ' this call: with the global at 4 and workexceptioncode.ID at 5, row 4 becomes row 5 and
        ' the global then becomes 5.
        strSQL += " SET ExceptionWorkID = N'" & workexceptioncode.ID & "',"
        strSQL += " ExceptionCodeName = N'" & Replace(workexceptioncode.strExceptionCodeName, "'", "''") & "',"
        strSQL += " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
        strSQL += " LastUpdateLoginID  = N'" & Replace(Common.gLoginID, "'", "''") & "',"
        strSQL += "LastUpdateIP = N'192.0.0.1'"

        strSQL += " WHERE ExceptionWorkID ="
        strSQL += "N'" & gWorkExceptionCodeGlobalID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        gWorkExceptionCodeGlobalName = workexceptioncode.strExceptionCodeName
        gWorkExceptionCodeGlobalID = workexceptioncode.ID

        bWorkExceptionCodeNew = False
        Return True

    End Function

    Public Function DeleteData(ByVal ID As Integer) As Boolean

        Dim strSQL As String

        strSQL = "DELETE FROM Time_ExceptionCode"
        ' The affected row count is not checked, so True comes back even when no row had this ID.
        strSQL += " WHERE ExceptionWorkID = N'" & ID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        Return True

    End Function

    Public Function CheckValidation(ByVal workexceptioncode As WorkExceptionCode) As Boolean

        Dim frm As WorkExceptionManagement

        CheckValidation = False
        frm = WorkExceptionManagement
        frm.DxErrorProvider1.ClearErrors()

        ' Only an empty name fails; the message appears beside the text box, which takes focus,
        ' and False is returned.
        If workexceptioncode.strExceptionCodeName = "" Then
            frm.tbWorkExceptionCodeName.Focus()
            frm.DxErrorProvider1.SetError(frm.tbWorkExceptionCodeName, msg0301)
            Exit Function
        End If

        CheckValidation = True
        frm = Nothing


    End Function
End Module
