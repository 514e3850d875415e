''' <summary>
''' Fills the report filter controls on BrabeLix from the database: the company and department combo
''' boxes, the card-holder and exception-type check lists, and the start and end date fields. Each
''' list is cleared, then loaded from its own query through DatabaseHelper.cmdExcuteReader. The
''' single reader variable is closed before it is reused for the next query. Company and person
''' lists depend on gUserAuthCompanyList: when its first entry is "ALL", every row is shown;
''' otherwise only rows for the listed companies are shown.
''' </summary>
Module modWorkDataReport
    Public Sub InitControl()
        Dim myReader As OleDb.OleDbDataReader
        Dim sSQL As String

        BrabeLix.cbeTAReportCompany.Properties.Items.Clear()

        sSQL = "SELECT CompanyName FROM Data_Company ORDER BY CompanyName"

        myReader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSQL)
        If myReader IsNot Nothing Then
            ' With full access, a leading blank entry is added before the companies; restricted
            ' users get no blank entry and see only the companies they are allowed.
            If (CyteTecon.UserAdministrativeAuthority.gUserAuthCompanyList(0) = "ALL") Then
                BrabeLix.cbeTAReportCompany.Properties.Items.Add("")
                Do While myReader.Read
                    BrabeLix.cbeTAReportCompany.Properties.Items.Add(myReader.Item(0).ToString)
                Loop
            Else
                While myReader.Read()
                    ' Restricted users are filtered on the client side: a company row is added
                    ' once for each matching entry in the authority list.
                    For i As Integer = 0 To CyteTecon.UserAdministrativeAuthority.gUserAuthCompanyList.Count - 1
                        If CyteTecon.UserAdministrativeAuthority.gUserAuthCompanyList(i) = myReader("CompanyName").ToString Then
                            BrabeLix.cbeTAReportCompany.Properties.Items.Add(myReader("CompanyName").ToString)
                        End If
                    Next
                End While
            End If

            myReader.Close()
            BrabeLix.cbeTAReportCompany.SelectedIndex = 0
        End If

        BrabeLix.cbeTAReportDepartment.Properties.Items.Clear()
        BrabeLix.cbeTAReportDepartment.Properties.Items.Add("")
        sSQL = "SELECT DepartmentName FROM Data_Department ORDER BY DepartmentName"

        myReader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSQL)
        If myReader IsNot Nothing Then
            Do While myReader.Read
                BrabeLix.cbeTAReportDepartment.Properties.Items.Add(myReader.Item(0).ToString)
            Loop
            myReader.Close()
        End If
        BrabeLix.cbeTAReportDepartment.SelectedIndex = 0

        BrabeLix.clbTAReportCardHolderList.BeginUpdate()
        BrabeLix.clbTAReportCardHolderList.Items.Clear()
        ' The citAll entry sits first and, like every person, is checked by CheckAll below;
        ' BeginUpdate/EndUpdate batch the redraw.
        BrabeLix.clbTAReportCardHolderList.Items.Add(modSearch.citAll)
        sSQL = "SELECT PersonLastName FROM Data_Person"
        Dim sTemp As String = ""
        If (CyteTecon.UserAdministrativeAuthority.gUserAuthCompanyList(0) <> "ALL") Then
            sTemp = " WHERE "

            ' Builds an OR chain with single quotes doubled, e.g. list {A, B's} gives " WHERE
            ' CompanyName = N'A' OR CompanyName = N'B''s'".
            For I As Integer = 0 To CyteTecon.UserAdministrativeAuthority.gUserAuthCompanyList.Count - 1
                If I >= 1 Then
                    sTemp &= " OR CompanyName = N'" & Replace(CyteTecon.UserAdministrativeAuthority.gUserAuthCompanyList(I), "'", "''") & "'"
                Else
                    sTemp &= "CompanyName = N'" & Replace(CyteTecon.UserAdministrativeAuthority.gUserAuthCompanyList(I), "'", "''") & "'"
                End If
            Next

            sSQL &= sTemp
        End If
        ' Appended after the WHERE clause so the ordering stays at the end of the statement.
        sSQL &= " ORDER BY PersonLastName"

        myReader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSQL)
        If myReader IsNot Nothing Then
            Do While myReader.Read
                BrabeLix.clbTAReportCardHolderList.Items.Add(myReader.Item("PersonLastName").ToString)
            Loop
            myReader.Close()
        End If
        BrabeLix.clbTAReportCardHolderList.CheckAll()
        BrabeLix.clbTAReportCardHolderList.EndUpdate()

        BrabeLix.clbTATypeList.BeginUpdate()
        BrabeLix.clbTATypeList.Items.Clear()
        BrabeLix.clbTATypeList.Items.Add(modSearch.citAll)
        sSQL = "SELECT ExceptionCodeName FROM Time_ExceptionCode"

        sSQL &= " ORDER BY ExceptionCodeName"
        myReader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSQL)
        If myReader IsNot Nothing Then
            Do While myReader.Read
                BrabeLix.clbTATypeList.Items.Add(myReader.Item("ExceptionCodeName").ToString)
            Loop
            myReader.Close()
        End If
        BrabeLix.clbTATypeList.CheckAll()
        BrabeLix.clbTATypeList.EndUpdate()

        With BrabeLix
            ' Both ends of the date range default to today in short-date form.
            .dtTAReportStartDate.Text = Format(Now, "Short Date")
            .dtTAReportEndDate.Text = Format(Now, "Short Date")
        End With
    End Sub
End Module
