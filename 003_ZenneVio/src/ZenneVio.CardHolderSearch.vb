' Implements the search screen and the loader for one person's record on the ZenneVio form.
' GetSearchResult builds LIKE queries from the search text and the search-type combo, runs them
' through cmdExcuteReader, collects the rows as SearchedDataList items and binds them to the grid.
' The search button and the Enter key both call it. DisplayPersonData reads a person joined with
' their cardholder rows and fills the person fields, up to three card slots chosen by IDIndex, the
' level combos and the photo. It then leaves bPersonNew and strGlobalPersonID set for the rest of
' the class.
Imports CyteTecon
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns


Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Person - Search Screen"
    ''' <summary>
    ''' Rebuilds the search grid from scratch on every call. The grid is emptied first, so a search
    ''' with no hits leaves it blank rather than showing the previous results. Search type 0 runs
    ''' all five category queries and appends their rows in a fixed order: IDs, names, card numbers,
    ''' access rights, time schedules. Types 1 to 5 each run just one of them, and any other index
    ''' adds nothing.
    ''' </summary>
    Private Sub GetSearchResult()

        Dim strSQL As String = ""
        Dim rdrDB As OleDbDataReader
        Dim iCount As Integer = 0
        Dim SearchList As New ArrayList
        Dim tmpFind As String

        ' Clears any error icons left from earlier input validation before the new search runs.
        ErrorProvider1.ClearErrors()

        ' Dropping the columns and the data source lets the grid regenerate columns from the new
        ' list when it is bound.
        gvSearchList.Columns.Clear()
        grSearchList.DataSource = Nothing

        ' Doubling single quotes keeps the text inside the N'...' literal. For example, O'Neil
        ' becomes O''Neil, so the literal does not end early at the apostrophe.
        tmpFind = Replace(tbSearch.Text, "'", "''")

        Dim CompanyChecking As String = ""
        Dim DepartmentChecking As String = ""

        ' Index 0 is read without a count check, so the list must hold at least one entry. When
        ' that entry is "ALL", CompanyChecking stays empty and the person queries are not filtered
        ' by company.
        If gUserAuthCompanyList(0) <> "ALL" Then
            CompanyChecking = " AND ("

            ' Builds an OR chain of company names. For a list of {A, B} the result is " AND
            ' (CompanyName = N'A' OR CompanyName = N'B')". The first entry omits the OR so the
            ' group starts cleanly.
            For ie = 0 To gUserAuthCompanyList.Count() - 1

                If ie >= 1 Then
                    CompanyChecking = CompanyChecking & " OR CompanyName = N'" & Replace(gUserAuthCompanyList(ie), "'", "''") & "'"
                Else
                    CompanyChecking = CompanyChecking & "CompanyName = N'" & Replace(gUserAuthCompanyList(ie), "'", "''") & "'"
                End If
            Next
            CompanyChecking = CompanyChecking & ")"
        End If

        ' The branches follow the combo's item order. Index 0 means every category.
        If cbSearchType.SelectedIndex = 0 Then
            ' Matches the search text anywhere inside PersonID. An empty search text gives LIKE
            ' '%%', which returns every person the company filter allows.
            strSQL = "SELECT PersonID, PersonLastName FROM Data_Person"
            strSQL = strSQL & " WHERE PersonID Like N'%" & tmpFind & "%'"
            strSQL = strSQL & CompanyChecking
            strSQL = strSQL & " ORDER BY PersonID"

            ' Each query reuses rdrDB, so each reader is closed after its loop before the variable
            ' takes the next one.
            rdrDB = cmdExcuteReader(strSQL)

            ' Set Card Holder Data
            Do Until rdrDB.Read() = False
                ' Each item carries a two-letter category tag, a label from itm1051 to itm1055,
                ' the matched value and a companion value. In the ID query the matched value is
                ' PersonID and the companion is PersonLastName. The name query reverses that
                ' order.
                SearchList.Add(New SearchedDataList("ID", itm1051, rdrDB.Item("PersonID").ToString, rdrDB.Item("PersonLastName").ToString))
            Loop
            rdrDB.Close()



            ' Runs independently of the ID query. A person whose ID and name both contain the text
            ' therefore appears twice, once tagged "ID" and once tagged "CH".
            strSQL = "SELECT PersonLastName, PersonID FROM Data_Person"
            strSQL = strSQL & " WHERE PersonLastName Like N'%" & tmpFind & "%'"
            strSQL = strSQL & CompanyChecking
            strSQL = strSQL & " ORDER BY PersonLastName"

            rdrDB = cmdExcuteReader(strSQL)

            ' Set Card Holder Data
            Do Until rdrDB.Read() = False
                SearchList.Add(New SearchedDataList("CH", itm1052, rdrDB.Item("PersonLastName").ToString, rdrDB.Item("PersonID").ToString))
            Loop
            rdrDB.Close()


            strSQL = "SELECT IDRF, PersonID FROM Data_Person_Cardholder "
            ' The extra IDRF <> '' condition keeps cardholder rows with a blank card number out of
            ' the results. Without it, an empty search would list them too.
            strSQL = strSQL & " WHERE IDRF Like N'%" & tmpFind & "%' AND IDRF <> ''"
            strSQL = strSQL & CompanyChecking
            strSQL = strSQL & " ORDER BY IDRF"

            rdrDB = cmdExcuteReader(strSQL)

            ' Set Card Holder Data
            Do Until rdrDB.Read() = False
                SearchList.Add(New SearchedDataList("CN", itm1053, rdrDB.Item("IDRF").ToString, rdrDB.Item("PersonID").ToString))
            Loop
            rdrDB.Close()


            ' Access rights and time schedules get no CompanyChecking clause, so the company
            ' authorisation list never restricts them.
            strSQL = "SELECT AccessRightID, AccessRightName FROM Data_AccessRight_Master"
            strSQL = strSQL & " WHERE AccessRightName Like N'%" & tmpFind & "%'"
            strSQL = strSQL & " ORDER BY AccessRightName"

            rdrDB = cmdExcuteReader(strSQL)

            Do Until rdrDB.Read() = False
                ' The matched value is the access right name and the companion is its ID. This is
                ' the reverse of the column order in the SELECT.
                SearchList.Add(New SearchedDataList("AG", itm1054, rdrDB.Item("AccessRightName").ToString, rdrDB.Item("AccessRightID").ToString))
            Loop
            rdrDB.Close()

            strSQL = "SELECT TimescheduleID, TimescheduleName FROM System_Timeschedule_Master "
            strSQL = strSQL & " WHERE TimescheduleName Like N'%" & tmpFind & "%'"
            strSQL = strSQL & " ORDER BY TimescheduleName"

            rdrDB = cmdExcuteReader(strSQL)

            Do Until rdrDB.Read() = False
                ' As with access rights, the name is the matched value and the ID is the
                ' companion.
                SearchList.Add(New SearchedDataList("TS", itm1055, rdrDB.Item("TimescheduleName").ToString, rdrDB.Item("TimescheduleID").ToString))
            Loop
            rdrDB.Close()

        ElseIf cbSearchType.SelectedIndex = 1 Then
            ' Same query and item layout as the ID part of type 0, run on its own.
            strSQL = "SELECT PersonID, PersonLastName FROM Data_Person"
            strSQL = strSQL & " WHERE PersonID Like N'%" & tmpFind & "%'"
            strSQL = strSQL & CompanyChecking
            strSQL = strSQL & " ORDER BY PersonID"

            rdrDB = cmdExcuteReader(strSQL)

            ' Set Card Holder Data
            Do Until rdrDB.Read() = False
                SearchList.Add(New SearchedDataList("ID", itm1051, rdrDB.Item("PersonID").ToString, rdrDB.Item("PersonLastName").ToString))
            Loop
            rdrDB.Close()

        ElseIf cbSearchType.SelectedIndex = 2 Then
            ' Same name query as in type 0, tagged "CH".
            strSQL = "SELECT PersonLastName, PersonID FROM Data_Person"
            strSQL = strSQL & " WHERE PersonLastName Like N'%" & tmpFind & "%'"
            strSQL = strSQL & CompanyChecking
            strSQL = strSQL & " ORDER BY PersonLastName"

            rdrDB = cmdExcuteReader(strSQL)

            ' Set Card Holder Data
            Do Until rdrDB.Read() = False
                SearchList.Add(New SearchedDataList("CH", itm1052, rdrDB.Item("PersonLastName").ToString, rdrDB.Item("PersonID").ToString))
            Loop
            rdrDB.Close()

        ElseIf cbSearchType.SelectedIndex = 3 Then
            ' Same card-number query as in type 0. It keeps the blank-IDRF exclusion and the
            ' company filter.
            strSQL = "SELECT IDRF, PersonID FROM Data_Person_Cardholder "
            strSQL = strSQL & " WHERE IDRF Like N'%" & tmpFind & "%' AND IDRF <> ''"
            strSQL = strSQL & CompanyChecking
            strSQL = strSQL & " ORDER BY IDRF"

            rdrDB = cmdExcuteReader(strSQL)

            ' Set Card Holder Data
            Do Until rdrDB.Read() = False
                SearchList.Add(New SearchedDataList("CN", itm1053, rdrDB.Item("IDRF").ToString, rdrDB.Item("PersonID").ToString))
            Loop
            rdrDB.Close()

        ElseIf cbSearchType.SelectedIndex = 4 Then
            ' Same access-right query as in type 0, with no company filter.
            strSQL = "SELECT AccessRightID, AccessRightName FROM Data_AccessRight_Master"
            strSQL = strSQL & " WHERE AccessRightName Like N'%" & tmpFind & "%'"
            strSQL = strSQL & " ORDER BY AccessRightName"

            rdrDB = cmdExcuteReader(strSQL)

            Do Until rdrDB.Read() = False
                SearchList.Add(New SearchedDataList("AG", itm1054, rdrDB.Item("AccessRightName").ToString, rdrDB.Item("AccessRightID").ToString))
            Loop
            rdrDB.Close()

        ElseIf cbSearchType.SelectedIndex = 5 Then
            ' Same time-schedule query as in type 0, with no company filter.
            strSQL = "SELECT TimescheduleID, TimescheduleName FROM System_Timeschedule_Master "
            strSQL = strSQL & " WHERE TimescheduleName Like N'%" & tmpFind & "%'"
            strSQL = strSQL & " ORDER BY TimescheduleName"

            rdrDB = cmdExcuteReader(strSQL)

            Do Until rdrDB.Read() = False
                SearchList.Add(New SearchedDataList("TS", itm1055, rdrDB.Item("TimescheduleName").ToString, rdrDB.Item("TimescheduleID").ToString))
            Loop
            rdrDB.Close()
        End If

        ' Binding happens only when there are results. Otherwise the grid stays in the empty state
        ' set at the start.
        If SearchList.Count <> 0 Then

            ' The grid generates its columns from the SearchedDataList properties. The code then
            ' hides the first generated column and gives the next three captions from itm1071 to
            ' itm1073, so the property order must match these indexes.
            grSearchList.DataSource = SearchList
            gvSearchList.Columns(0).Visible = False
            gvSearchList.Columns(1).Caption = itm1071
            gvSearchList.Columns(2).Caption = itm1072
            gvSearchList.Columns(3).Caption = itm1073

            ' Refreshes the view and sizes each column to fit its current contents.
            gvSearchList.RefreshData()
            gvSearchList.BestFitColumns()

        End If



    End Sub


    ''' <summary>
    ''' Shows a WaitDialogForm while the search runs. Using disposes it as soon as GetSearchResult
    ''' returns or throws.
    ''' </summary>
    Private Sub btSearch_Click(sender As System.Object, e As System.EventArgs) Handles btSearch.Click

        Using New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            GetSearchResult()
        End Using

    End Sub

    ''' <summary>
    ''' Pressing Enter in the search box runs the same search, but without the wait dialog.
    ''' ChrW(Keys.Enter) is the carriage-return character.
    ''' </summary>
    Private Sub tbSearch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbSearch.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            GetSearchResult()

        End If
    End Sub

    Private Sub tbSearch_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles tbSearch.EditValueChanged

    End Sub

    ''' <summary>
    ''' Marking every keypress as handled stops typing in the search-type combo, so the type can
    ''' only be picked from its list.
    ''' </summary>
    Private Sub cbSearchType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbSearchType.KeyPress

        e.Handled = True

    End Sub

#End Region


    ''' <summary>
    ''' Loads one person by ID into the edit controls. The join returns one row per cardholder
    ''' record of that person. Each row rewrites the shared person fields and fills the card slot
    ''' named by its IDIndex, so up to three slots are filled in one pass. Controls are written only
    ''' for rows actually read.
    ''' </summary>
    Private Sub DisplayPersonData(ByVal strPersonID As String)
        Dim rdrCH As OleDbDataReader
        Dim strSQL As String = ""
        Dim strAuthLevel As String = ""

        ' Select Page
        tcgCardholder.SelectedTabPageIndex = 0

        ' Find CardHolder DB
        strSQL = "SELECT * FROM Data_Person "
        ' An INNER JOIN returns nothing for a person with no Data_Person_Cardholder row, so none
        ' of the controls are written in that case.
        strSQL = strSQL & " INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"

        ' The person ID is quote-doubled in the same way as the search text.
        strSQL = strSQL & "  WHERE Data_Person.PersonID = N'" & Replace(strPersonID, "'", "''") & "'"

        rdrCH = cmdExcuteReader(strSQL)

        ' Check CardHolder data
        If Not rdrCH Is Nothing Then

            ' Display Card holder Data
            LayoutControlGroup.BeginUpdate()
            ' Lets pending window messages run before the long series of control updates.
            Application.DoEvents()

            ' Puts the cardholder inputs into their enabled state before any values are written to
            ' them.
            CardHolderInputEnableDisable("Enable")

            ' The Finally block pairs the reader Close with EndUpdate. If a conversion below
            ' throws, the layout is still released and the exception still propagates.
            Try
            Do Until rdrCH.Read() = False


                tbPersonID.Text = Trim(rdrCH.Item("PersonID").ToString)
                tbPersonName.Text = Trim(rdrCH.Item("PersonLastName").ToString)
                cbPersonCompany.Text = getName("", Trim(rdrCH.Item("CompanyID").ToString), "Company")
                cbPersonDepartment.Text = getName("", Trim(rdrCH.Item("DepartmentID").ToString), "Department")
                cbPersonTitle.Text = getName("", Trim(rdrCH.Item("TitleID").ToString), "Title")
                tbPersonEmail.Text = Trim(rdrCH.Item("PersonEmail").ToString)
                tbPersonTel3.Text = Trim(rdrCH.Item("PersonOfficeNo").ToString)
                tbPersonTel1.Text = Trim(rdrCH.Item("PersonMobileNo").ToString)
                tbPersonTel2.Text = Trim(rdrCH.Item("PersonHomeNo").ToString)
                tbPersonSocialNo.Text = Trim(rdrCH.Item("PersonSocialNo").ToString)
                tbPersonPlateNo.Text = Trim(rdrCH.Item("PersonCarNo").ToString)
                tbPersonNationality.Text = Trim(rdrCH.Item("PersonAddress").ToString)
                tbPersonETC.Text = Trim(rdrCH.Item("PersonETC").ToString)
                tbPersonMemo.Text = Trim(rdrCH.Item("PersonMemo").ToString)
                ' The stored value is read as a yyyyMMdd string. Characters 1 to 4, 5 to 6 and 7
                ' to 8 are joined with slashes and parsed by Convert.ToDateTime. A value shorter
                ' than eight characters or not numeric makes the parse throw.
                deRegistrationDate.Text = Convert.ToDateTime((String.Format("{0}/{1}/{2}", Mid(rdrCH.Item("PersonRegistrationDate").ToString, 1, 4), Mid(rdrCH.Item("PersonRegistrationDate").ToString, 5, 2), Mid(rdrCH.Item("PersonRegistrationDate").ToString, 7, 2))))

                ' Store Data
                If Trim(rdrCH.Item("IDIndex").ToString) = "1" Then
                    If Trim(rdrCH.Item("IDRFUSE").ToString) = "1" Then
                        ceAccessCardEnable1.Checked = True
                    Else
                        ceAccessCardEnable1.Checked = False
                    End If

                    ' Keeps the loaded card number in m_CardHolderCard1 alongside the text box, so
                    ' the loaded value stays available after the box is edited.
                    m_CardHolderCard1 = Trim(rdrCH.Item("IDRF").ToString)
                    tbPersonCardNo1.Text = Trim(rdrCH.Item("IDRF").ToString)
                    tbPersonPassword1.Text = Trim(rdrCH.Item("IDPassword").ToString)

                    ' Resets to 0 before applying the stored choice: 1 when IndiAccessRightUse is
                    ' "1", otherwise 0.
                    rgAccessRightType1.SelectedIndex = 0
                    rgAccessRightType1.SelectedIndex = IIf(rdrCH.Item("IndiAccessRightUse").ToString = "1", 1, 0)

                    cbAccessRight13.Text = ""
                    cbAccessRight12.Text = ""
                    cbAccessRight11.Text = ""
                    ' getName turns each stored access-right ID into the text shown in its combo.
                    cbAccessRight11.Text = getName("", Trim(rdrCH.Item("IDAccessRightID1").ToString()), "AccessRight")
                    cbAccessRight12.Text = getName("", Trim(rdrCH.Item("IDAccessRightID2").ToString()), "AccessRight")
                    cbAccessRight13.Text = getName("", Trim(rdrCH.Item("IDAccessRightID3").ToString()), "AccessRight")

                    ' Calls the change handler directly, so its logic runs for the loaded values
                    ' even when the index did not change. It receives Nothing for both arguments,
                    ' so it must not rely on sender or e.
                    rgAccessRightType1_SelectedIndexChanged(Nothing, Nothing)

                    ' A blank IDType maps to index 0. Otherwise the string is converted implicitly
                    ' to the index; for example, "2" selects item 2. A non-numeric value throws.
                    cbPersonCardType1.SelectedIndex = IIf(Trim(rdrCH.Item("IDType").ToString) = "", "0", Trim(rdrCH.Item("IDType").ToString))

                    If Trim(rdrCH.Item("IDValidDateStartEnable").ToString) = "1" Then
                        ceEnrollmentDate1.Checked = True
                    Else
                        ceEnrollmentDate1.Checked = False
                    End If
                    ' Filled from the stored start date even when the enable box above is
                    ' unchecked, using the same yyyyMMdd parsing as the registration date.
                    deEnrollmentDate1.Text = Convert.ToDateTime((String.Format("{0}/{1}/{2}", Mid(rdrCH.Item("IDValidDateStart").ToString, 1, 4), Mid(rdrCH.Item("IDValidDateStart").ToString, 5, 2), Mid(rdrCH.Item("IDValidDateStart").ToString, 7, 2))))

                    If Trim(rdrCH.Item("IDValidDateEndEnable").ToString) = "1" Then
                        ceExpirationDate1.Checked = True
                    Else
                        ceExpirationDate1.Checked = False
                    End If
                    ' The expiration date is always filled too, whatever the enable flag says.
                    deExpirationDate1.Text = Convert.ToDateTime((String.Format("{0}/{1}/{2}", Mid(rdrCH.Item("IDValidDateEnd").ToString, 1, 4), Mid(rdrCH.Item("IDValidDateEnd").ToString, 5, 2), Mid(rdrCH.Item("IDValidDateEnd").ToString, 7, 2))))

                    If Trim(rdrCH.Item("IDCreditEnable").ToString) = "1" Then
                        cePersonCredit1.Checked = True
                    Else
                        cePersonCredit1.Checked = False
                    End If

                    tbPersonCredit1.Text = Trim(rdrCH.Item("IDCredit").ToString)

                    ' A blank IDMode maps to index 0. Otherwise the stored number is the index.
                    cbPersonCardMode1.SelectedIndex = IIf(Trim(rdrCH.Item("IDMode").ToString) = "", "0", Trim(rdrCH.Item("IDMode").ToString))

                    If Trim(rdrCH.Item("IDModeEnable").ToString) = "1" Then
                        cePersonCardMode1.Checked = True
                    Else
                        cePersonCardMode1.Checked = False
                        ' When the mode is not enabled, the combo is forced back to index 0,
                        ' replacing the mode set just above.
                        cbPersonCardMode1.SelectedIndex = 0
                    End If

                    If Trim(rdrCH.Item("IDOutputEnable").ToString) = "1" Then
                        cePersonOutputGroup1.Checked = True
                    Else
                        cePersonOutputGroup1.Checked = False
                    End If

                    ' Converts the stored IDOutputID into the output-group text shown in the combo
                    ' through getFieldValue.
                    cbPersonOutputGroup1.Text = getFieldValue("OutputGroupName", "System_Device_Output_Group_Code", "OutputGroupCode", Trim(rdrCH.Item("IDOutputID").ToString))

                ElseIf Trim(rdrCH.Item("IDIndex").ToString) = "2" Then
                    If Trim(rdrCH.Item("IDRFUSE").ToString) = "1" Then
                        ceAccessCardEnable2.Checked = True
                    Else
                        ceAccessCardEnable2.Checked = False
                    End If

                    ' Slot 2 mirrors slot 1 with its own controls and stores its card number in
                    ' m_CardHolderCard2.
                    m_CardHolderCard2 = Trim(rdrCH.Item("IDRF").ToString)
                    tbPersonCardNo2.Text = Trim(rdrCH.Item("IDRF").ToString)
                    tbPersonPassword2.Text = Trim(rdrCH.Item("IDPassword").ToString)

                    rgAccessRightType2.SelectedIndex = 0
                    rgAccessRightType2.SelectedIndex = IIf(rdrCH.Item("IndiAccessRightUse").ToString = "1", 1, 0)

                    ' Unlike slot 1, these combos are not blanked before being filled.
                    cbAccessRight21.Text = getName("", Trim(rdrCH.Item("IDAccessRightID1").ToString()), "AccessRight")
                    cbAccessRight22.Text = getName("", Trim(rdrCH.Item("IDAccessRightID2").ToString()), "AccessRight")
                    cbAccessRight23.Text = getName("", Trim(rdrCH.Item("IDAccessRightID3").ToString()), "AccessRight")

                    ' Same direct call as slot 1. It passes Nothing for sender and e.
                    rgAccessRightType2_SelectedIndexChanged(Nothing, Nothing)

                    cbPersonCardType2.SelectedIndex = IIf(Trim(rdrCH.Item("IDType").ToString) = "", "0", Trim(rdrCH.Item("IDType").ToString))

                    If Trim(rdrCH.Item("IDValidDateStartEnable").ToString) = "1" Then
                        ceEnrollmentDate2.Checked = True
                    Else
                        ceEnrollmentDate2.Checked = False
                    End If
                    deEnrollmentDate2.Text = Convert.ToDateTime((String.Format("{0}/{1}/{2}", Mid(rdrCH.Item("IDValidDateStart").ToString, 1, 4), Mid(rdrCH.Item("IDValidDateStart").ToString, 5, 2), Mid(rdrCH.Item("IDValidDateStart").ToString, 7, 2))))

                    If Trim(rdrCH.Item("IDValidDateEndEnable").ToString) = "1" Then
                        ceExpirationDate2.Checked = True
                    Else
                        ceExpirationDate2.Checked = False
                    End If
                    deExpirationDate2.Text = Convert.ToDateTime((String.Format("{0}/{1}/{2}", Mid(rdrCH.Item("IDValidDateEnd").ToString, 1, 4), Mid(rdrCH.Item("IDValidDateEnd").ToString, 5, 2), Mid(rdrCH.Item("IDValidDateEnd").ToString, 7, 2))))

                    If Trim(rdrCH.Item("IDCreditEnable").ToString) = "1" Then
                        cePersonCredit2.Checked = True
                    Else
                        cePersonCredit2.Checked = False
                    End If
                    tbPersonCredit2.Text = Trim(rdrCH.Item("IDCredit").ToString)

                    cbPersonCardMode2.SelectedIndex = IIf(Trim(rdrCH.Item("IDMode").ToString) = "", "0", Trim(rdrCH.Item("IDMode").ToString))

                    If Trim(rdrCH.Item("IDModeEnable").ToString) = "1" Then
                        cePersonCardMode2.Checked = True
                    Else
                        cePersonCardMode2.Checked = False
                        ' Same override as slot 1: with the mode disabled, the combo drops to
                        ' index 0.
                        cbPersonCardMode2.SelectedIndex = 0
                    End If

                    If Trim(rdrCH.Item("IDOutputEnable").ToString) = "1" Then
                        cePersonOutputGroup2.Checked = True
                    Else
                        cePersonOutputGroup2.Checked = False
                    End If

                    cbPersonOutputGroup2.Text = getFieldValue("OutputGroupName", "System_Device_Output_Group_Code", "OutputGroupCode", Trim(rdrCH.Item("IDOutputID").ToString))

                ElseIf Trim(rdrCH.Item("IDIndex").ToString) = "3" Then
                    If Trim(rdrCH.Item("IDRFUSE").ToString) = "1" Then
                        ceAccessCardEnable3.Checked = True
                    Else
                        ceAccessCardEnable3.Checked = False
                    End If

                    ' Slot 3 mirrors the other two slots and stores its card number in
                    ' m_CardHolderCard3.
                    m_CardHolderCard3 = Trim(rdrCH.Item("IDRF").ToString)
                    tbPersonCardNo3.Text = Trim(rdrCH.Item("IDRF").ToString)
                    tbPersonPassword3.Text = Trim(rdrCH.Item("IDPassword").ToString)

                    rgAccessRightType3.SelectedIndex = 0
                    rgAccessRightType3.SelectedIndex = IIf(rdrCH.Item("IndiAccessRightUse").ToString = "1", 1, 0)

                    cbAccessRight31.Text = getName("", Trim(rdrCH.Item("IDAccessRightID1").ToString()), "AccessRight")
                    cbAccessRight32.Text = getName("", Trim(rdrCH.Item("IDAccessRightID2").ToString()), "AccessRight")
                    cbAccessRight33.Text = getName("", Trim(rdrCH.Item("IDAccessRightID3").ToString()), "AccessRight")

                    ' Same direct handler call as the other slots.
                    rgAccessRightType3_SelectedIndexChanged(Nothing, Nothing)

                    cbPersonCardType3.SelectedIndex = IIf(Trim(rdrCH.Item("IDType").ToString) = "", "0", Trim(rdrCH.Item("IDType").ToString))

                    If Trim(rdrCH.Item("IDValidDateStartEnable").ToString) = "1" Then
                        ceEnrollmentDate3.Checked = True
                    Else
                        ceEnrollmentDate3.Checked = False
                    End If
                    deEnrollmentDate3.Text = Convert.ToDateTime((String.Format("{0}/{1}/{2}", Mid(rdrCH.Item("IDValidDateStart").ToString, 1, 4), Mid(rdrCH.Item("IDValidDateStart").ToString, 5, 2), Mid(rdrCH.Item("IDValidDateStart").ToString, 7, 2))))

                    If Trim(rdrCH.Item("IDValidDateEndEnable").ToString) = "1" Then
                        ceExpirationDate3.Checked = True
                    Else
                        ceExpirationDate3.Checked = False
                    End If
                    deExpirationDate3.Text = Convert.ToDateTime((String.Format("{0}/{1}/{2}", Mid(rdrCH.Item("IDValidDateEnd").ToString, 1, 4), Mid(rdrCH.Item("IDValidDateEnd").ToString, 5, 2), Mid(rdrCH.Item("IDValidDateEnd").ToString, 7, 2))))

                    If Trim(rdrCH.Item("IDCreditEnable").ToString) = "1" Then
                        cePersonCredit3.Checked = True
                    Else
                        cePersonCredit3.Checked = False
                    End If
                    tbPersonCredit3.Text = Trim(rdrCH.Item("IDCredit").ToString)

                    cbPersonCardMode3.SelectedIndex = IIf(Trim(rdrCH.Item("IDMode").ToString) = "", "0", Trim(rdrCH.Item("IDMode").ToString))

                    If Trim(rdrCH.Item("IDModeEnable").ToString) = "1" Then
                        cePersonCardMode3.Checked = True
                    Else
                        cePersonCardMode3.Checked = False
                        ' Same disabled-mode reset as the other slots.
                        cbPersonCardMode3.SelectedIndex = 0
                    End If

                    If Trim(rdrCH.Item("IDOutputEnable").ToString) = "1" Then
                        cePersonOutputGroup3.Checked = True
                    Else
                        cePersonOutputGroup3.Checked = False
                    End If

                    cbPersonOutputGroup3.Text = getFieldValue("OutputGroupName", "System_Device_Output_Group_Code", "OutputGroupCode", Trim(rdrCH.Item("IDOutputID").ToString))
                End If

                ' Runs for every row, whichever slot that row filled, so the last row read decides
                ' these four levels. Each value relies on implicit String-to-Integer conversion,
                ' so a blank or non-numeric value throws.
                cbPersonAccessLevel.SelectedIndex = Trim(rdrCH.Item("IDAccessLevel").ToString)
                cbPersonAntipassbackLevel.SelectedIndex = Trim(rdrCH.Item("IDAntipassbackLevel").ToString)
                cbPersonArmDisarmLevel.SelectedIndex = Trim(rdrCH.Item("IDArmDisarmLevel").ToString)
                cbPersonVisitorLevel.SelectedIndex = Trim(rdrCH.Item("IDVisitorLevel").ToString)

            Loop
            Finally
            ' Closes the reader whether the loop finished or threw.
            rdrCH.Close()

            LayoutControlGroup.EndUpdate()
            End Try
        End If

        '** Picture Load **'

        RetriveImageFROMDB(strPersonID, pbPersonPhoto)

        '** Save other variables at global **'
        bPersonNew = False
        ' Runs even when no reader came back or no rows matched, so the photo load and these two
        ' values always reflect strPersonID.
        strGlobalPersonID = strPersonID

    End Sub


End Class
