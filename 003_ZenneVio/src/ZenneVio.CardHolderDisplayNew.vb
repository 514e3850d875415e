' Loads one cardholder's person record and up to three access-card records from the database into
' the editor controls of the ZenneVio form. The single method builds a join query on the person ID
' and reads each returned row. The row's IDIndex column picks which of three card panels receives
' its card fields, while the person, access-level and detail fields are rewritten on every row.
' After the reader closes, it loads the photo and stores the ID in form-wide fields that other
' members of the partial class read.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Imports System.Data.SqlClient

Imports UNIONCOMM.SDK.UCBioBSP
Imports CyteTecon
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository


Partial Public Class ZenneVio
    Inherits XtraForm

    ''' <summary>
    ''' Fills the cardholder editor for strPersonID. It first switches to the first tab of each tab
    ''' control, then copies the joined Data_Person / Data_Person_Cardholder rows into the controls,
    ''' then loads the photo and records the current ID. Nothing is cleared beforehand, so a card
    ''' panel that no row targets keeps whatever it showed before.
    ''' </summary>
    Private Sub DisplayPersonDataNew(ByVal strPersonID As String)
        Dim strSQL, strPersonCardInDigits As String

        strSQL = "" : strPersonCardInDigits = ""

        'show card screen
        tcgCardholder.SelectedTabPageIndex = 0
        ' Both tab controls are reset to their first page so the card details are in view whatever
        ' page was open before.
        tabCardholderAccessCardNew.SelectedTabPageIndex = 0

        strSQL = "SELECT * FROM Data_Person "
        strSQL += " INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
        ' Doubling each single quote keeps an ID that contains an apostrophe inside the N'...'
        ' Unicode literal instead of ending it early.
        strSQL += "  WHERE Data_Person.PersonID = N'" & Replace(strPersonID, "'", "''") & "'"

        Dim dReader As OleDbDataReader = DatabaseHelper.cmdExcuteReader(strSQL)

        ' Only this branch touches the reader. If the helper returns Nothing, the form fields are
        ' left as they were, but the photo load and the ID bookkeeping below still run.
        If Not dReader Is Nothing Then

            ' BeginUpdate suspends layout recalculation while dozens of controls change. The
            ' Finally block pairs it with EndUpdate, so an exception from a date or index
            ' conversion still resumes layout and closes the reader.
            LayoutControlGroup.BeginUpdate()
            Try
            Application.DoEvents()

            ' Inputs are enabled before filling, so the per-card password enable below starts from
            ' the enabled state.
            CardHolderInputEnableDisableNew("Enable")

            ' Each joined row is one cardholder card. Person, access-level and detail fields sit
            ' outside the IDIndex branches and are overwritten on each pass, so the last row read
            ' decides them. A row whose IDIndex is not 1, 2 or 3 fills no card panel.
            While dReader.Read()
                tbPersonNameNew.Text = Trim(dReader("PersonLastName").ToString)
                tbPersonIDNew.Text = Trim(dReader("PersonID").ToString)

                cbPersonCompanyNew.Text = dReader("CompanyName").ToString
                cbPersonDepartmentNew.Text = dReader("DepartmentName").ToString
                cbPersonTitleNew.Text = dReader("TitleName").ToString

                If Trim(dReader("IDIndex").ToString) = "1" Then
                    If Trim(dReader("IDRFUSE").ToString) = "1" Then
                        ceAccessCardEnable1New.Checked = True
                    Else
                        ceAccessCardEnable1New.Checked = False
                    End If

                    ' IIf maps an empty IDType to "0", and the string is converted implicitly to
                    ' the integer index. For example, "2" selects the third item. A value beyond
                    ' the list's item count raises an exception instead.
                    cbPersonCardType1New.SelectedIndex = IIf(Trim(dReader("IDType").ToString) = "", "0", Trim(dReader("IDType").ToString))

                    ' The card number is kept in the form field m_CardHolderCard1 as well as the
                    ' editable text box, so the value read from the database stays available after
                    ' the user edits the box.
                    m_CardHolderCard1 = Trim(dReader("IDRF").ToString)

                    tbPersonCardNo1New.Text = Trim(dReader("IDRF").ToString)
                    tbPersonPassword1New.Text = Trim(dReader("IDPassword").ToString)

                    cbAccessRight15New.Text = ""
                    cbAccessRight14New.Text = ""
                    cbAccessRight13New.Text = ""
                    cbAccessRight12New.Text = ""
                    cbAccessRight11New.Text = ""

                    ' Each of the five stored access-right IDs is passed to getName with the
                    ' "AccessRight" kind, and the returned text is shown in its combo.
                    cbAccessRight11New.Text = getName("", Trim(dReader("IDAccessRightID1").ToString), "AccessRight")
                    cbAccessRight12New.Text = getName("", Trim(dReader("IDAccessRightID2").ToString), "AccessRight")
                    cbAccessRight13New.Text = getName("", Trim(dReader("IDAccessRightID3").ToString), "AccessRight")
                    cbAccessRight14New.Text = getName("", Trim(dReader("IDAccessRightID4").ToString), "AccessRight")
                    cbAccessRight15New.Text = getName("", Trim(dReader("IDAccessRightID5").ToString), "AccessRight")

                    If Trim(dReader("IDValidDateStartEnable").ToString) = "1" Then
                        ceEnrollmentDate1New.Checked = True
                    Else
                        ceEnrollmentDate1New.Checked = False
                    End If

                    ' The stored date is an eight-character yyyyMMdd string. Mid takes characters
                    ' 1-4 as the year, 5-6 as the month and 7-8 as the day, joins them with
                    ' slashes and parses the result. An empty or short value gives "//"-style text
                    ' that Convert.ToDateTime rejects, which aborts the fill through the Finally
                    ' block.
                    deEnrollmentDate1New.Text = Convert.ToDateTime(String.Format("{0}/{1}/{2}", Mid(dReader("IDValidDateStart").ToString, 1, 4), Mid(dReader("IDValidDateStart").ToString, 5, 2), Mid(dReader("IDValidDateStart").ToString, 7, 2)))

                    If Trim(dReader("IDValidDateEndEnable").ToString) = "1" Then
                        ceExpirationDate1New.Checked = True
                    Else
                        ceExpirationDate1New.Checked = False
                    End If

                    deExpirationDate1New.Text = Convert.ToDateTime(String.Format("{0}/{1}/{2}", Mid(dReader("IDValidDateEnd").ToString, 1, 4), Mid(dReader("IDValidDateEnd").ToString, 5, 2), Mid(dReader("IDValidDateEnd").ToString, 7, 2)))

                    If Trim(dReader("IDCreditEnable").ToString) = "1" Then
                        cePersonCredit1New.Checked = True
                    Else
                        cePersonCredit1New.Checked = False
                    End If

                    tbPersonCredit1New.Text = Trim(dReader("IDCredit").ToString)

                    ' The mode index is set from IDMode before the enable flag is checked, because
                    ' the password rule below reads the resulting SelectedIndex.
                    cbPersonCardMode1New.SelectedIndex = IIf(Trim(dReader("IDMode").ToString) = "", "0", Trim(dReader("IDMode").ToString))

                    If Trim(dReader("IDModeEnable").ToString) = "1" Then
                        cePersonCardMode1New.Checked = True

                        ' With the mode enabled, the password box is editable only when mode index
                        ' 1 is selected. The comparison with "1" relies on implicit
                        ' string-to-integer conversion.
                        If cbPersonCardMode1New.SelectedIndex = "1" Then
                            tbPersonPassword1New.Enabled = True
                        Else
                            tbPersonPassword1New.Enabled = False
                        End If
                    Else
                        ' When the mode flag is off, the stored IDMode is discarded and index 0 is
                        ' shown. The password box keeps the Enabled state left by
                        ' CardHolderInputEnableDisableNew.
                        cePersonCardMode1New.Checked = False
                        cbPersonCardMode1New.SelectedIndex = 0

                    End If

                    If Trim(dReader("IDOutputEnable").ToString) = "1" Then
                        cePersonOutputGroup1New.Checked = True
                    Else
                        cePersonOutputGroup1New.Checked = False
                    End If

                    ' The stored IDOutputID is passed to getFieldValue together with the
                    ' System_Device_Output_Group_Code table and the OutputGroupCode and
                    ' OutputGroupName column names. The returned group name is displayed rather
                    ' than the code.
                    cbPersonOutputGroup1New.Text = getFieldValue("OutputGroupName", "System_Device_Output_Group_Code", "OutputGroupCode", Trim(dReader("IDOutputID").ToString))

                ElseIf Trim(dReader("IDIndex").ToString) = "2" Then
                    ' Card slot 2 repeats slot 1's mapping, writing to the controls suffixed 2New
                    ' and to m_CardHolderCard2.
                    If Trim(dReader("IDRFUSE").ToString) = "1" Then
                        ceAccessCardEnable2New.Checked = True
                    Else
                        ceAccessCardEnable2New.Checked = False
                    End If

                    cbPersonCardType2New.SelectedIndex = IIf(Trim(dReader("IDType").ToString) = "", "0", Trim(dReader("IDType").ToString))

                    m_CardHolderCard2 = Trim(dReader("IDRF").ToString)

                    tbPersonCardNo2New.Text = Trim(dReader("IDRF").ToString)
                    tbPersonPassword2New.Text = Trim(dReader("IDPassword").ToString)

                    cbAccessRight21New.Text = getName("", Trim(dReader("IDAccessRightID1").ToString), "AccessRight")
                    cbAccessRight22New.Text = getName("", Trim(dReader("IDAccessRightID2").ToString), "AccessRight")
                    cbAccessRight23New.Text = getName("", Trim(dReader("IDAccessRightID3").ToString), "AccessRight")
                    cbAccessRight24New.Text = getName("", Trim(dReader("IDAccessRightID4").ToString), "AccessRight")
                    cbAccessRight25New.Text = getName("", Trim(dReader("IDAccessRightID5").ToString), "AccessRight")

                    If Trim(dReader("IDValidDateStartEnable").ToString) = "1" Then
                        ceEnrollmentDate2New.Checked = True
                    Else
                        ceEnrollmentDate2New.Checked = False
                    End If

                    deEnrollmentDate2New.Text = Convert.ToDateTime(String.Format("{0}/{1}/{2}", Mid(dReader("IDValidDateStart").ToString, 1, 4), Mid(dReader("IDValidDateStart").ToString, 5, 2), Mid(dReader("IDValidDateStart").ToString, 7, 2)))

                    If Trim(dReader("IDValidDateEndEnable").ToString) = "1" Then
                        ceExpirationDate2New.Checked = True
                    Else
                        ceExpirationDate2New.Checked = False
                    End If
                    deExpirationDate2New.Text = Convert.ToDateTime(String.Format("{0}/{1}/{2}", Mid(dReader("IDValidDateEnd").ToString, 1, 4), Mid(dReader("IDValidDateEnd").ToString, 5, 2), Mid(dReader("IDValidDateEnd").ToString, 7, 2)))

                    If Trim(dReader("IDCreditEnable").ToString) = "1" Then
                        cePersonCredit2New.Checked = True
                    Else
                        cePersonCredit2New.Checked = False
                    End If

                    tbPersonCredit2New.Text = Trim(dReader("IDCredit").ToString)

                    cbPersonCardMode2New.SelectedIndex = IIf(Trim(dReader("IDMode").ToString) = "", "0", Trim(dReader("IDMode").ToString))

                    If Trim(dReader("IDModeEnable").ToString) = "1" Then
                        cePersonCardMode2New.Checked = True

                        ' Same password rule as slot 1: editable only when the mode flag is on and
                        ' mode index 1 is chosen.
                        If cbPersonCardMode2New.SelectedIndex = "1" Then
                            tbPersonPassword2New.Enabled = True
                        Else
                            tbPersonPassword2New.Enabled = False
                        End If
                    Else
                        cePersonCardMode2New.Checked = False
                        cbPersonCardMode2New.SelectedIndex = 0
                    End If

                    If Trim(dReader("IDOutputEnable").ToString) = "1" Then
                        cePersonOutputGroup2New.Checked = True
                    Else
                        cePersonOutputGroup2New.Checked = False
                    End If
                    cbPersonOutputGroup2New.Text = getFieldValue("OutputGroupName", "System_Device_Output_Group_Code", "OutputGroupCode", Trim(dReader("IDOutputID").ToString))

                ElseIf Trim(dReader("IDIndex").ToString) = "3" Then
                    ' Card slot 3 repeats the same mapping, writing to the controls suffixed 3New
                    ' and to m_CardHolderCard3.
                    If Trim(dReader("IDRFUSE").ToString) = "1" Then
                        ceAccessCardEnable3New.Checked = True
                    Else
                        ceAccessCardEnable3New.Checked = False
                    End If

                    cbPersonCardType3New.SelectedIndex = IIf(Trim(dReader("IDType").ToString) = "", "0", Trim(dReader("IDType").ToString))

                    m_CardHolderCard3 = Trim(dReader("IDRF").ToString)

                    tbPersonCardNo3New.Text = Trim(dReader("IDRF").ToString)
                    tbPersonPassword3New.Text = Trim(dReader("IDPassword").ToString)

                    cbAccessRight31New.Text = getName("", Trim(dReader("IDAccessRightID1").ToString), "AccessRight")
                    cbAccessRight32New.Text = getName("", Trim(dReader("IDAccessRightID2").ToString), "AccessRight")
                    cbAccessRight33New.Text = getName("", Trim(dReader("IDAccessRightID3").ToString), "AccessRight")
                    cbAccessRight34New.Text = getName("", Trim(dReader("IDAccessRightID4").ToString), "AccessRight")
                    cbAccessRight35New.Text = getName("", Trim(dReader("IDAccessRightID5").ToString), "AccessRight")

                    If Trim(dReader("IDValidDateStartEnable").ToString) = "1" Then
                        ceEnrollmentDate3New.Checked = True
                    Else
                        ceEnrollmentDate3New.Checked = False
                    End If

                    deEnrollmentDate3New.Text = Convert.ToDateTime(String.Format("{0}/{1}/{2}", Mid(dReader("IDValidDateStart").ToString, 1, 4), Mid(dReader("IDValidDateStart").ToString, 5, 2), Mid(dReader("IDValidDateStart").ToString, 7, 2)))

                    If Trim(dReader("IDValidDateEndEnable").ToString) = "1" Then
                        ceExpirationDate3New.Checked = True
                    Else
                        ceExpirationDate3New.Checked = False
                    End If

                    deExpirationDate3New.Text = Convert.ToDateTime(String.Format("{0}/{1}/{2}", Mid(dReader("IDValidDateEnd").ToString, 1, 4), Mid(dReader("IDValidDateEnd").ToString, 5, 2), Mid(dReader("IDValidDateEnd").ToString, 7, 2)))

                    If Trim(dReader("IDCreditEnable").ToString) = "1" Then
                        cePersonCredit3New.Checked = True
                    Else
                        cePersonCredit3New.Checked = False
                    End If

                    tbPersonCredit3New.Text = Trim(dReader("IDCredit").ToString)

                    cbPersonCardMode3New.SelectedIndex = IIf(Trim(dReader("IDMode").ToString) = "", "0", Trim(dReader("IDMode").ToString))

                    If Trim(dReader("IDModeEnable").ToString) = "1" Then
                        cePersonCardMode3New.Checked = True

                        ' Same password rule as the other slots, applied to the third card's
                        ' password box.
                        If cbPersonCardMode3New.SelectedIndex = "1" Then
                            tbPersonPassword3New.Enabled = True
                        Else
                            tbPersonPassword3New.Enabled = False
                        End If
                    Else
                        cePersonCardMode3New.Checked = False
                        cbPersonCardMode3New.SelectedIndex = 0

                    End If

                    If Trim(dReader("IDOutputEnable").ToString) = "1" Then
                        cePersonOutputGroup3New.Checked = True
                    Else
                        cePersonOutputGroup3New.Checked = False
                    End If

                    cbPersonOutputGroup3New.Text = getFieldValue("OutputGroupName", "System_Device_Output_Group_Code", "OutputGroupCode", Trim(dReader("IDOutputID").ToString))

                End If

                'access control
                cbPersonAccessLevelNew.SelectedIndex = Trim(dReader("IDAccessLevel").ToString)
                ' Each level column is trimmed text converted implicitly to a combo index. An
                ' empty column cannot convert and raises an exception, which still passes through
                ' the Finally block.
                cbPersonAccessModeLevelNew.SelectedIndex = Trim(dReader("IDAccessModeLevel").ToString)
                cbPersonAccessPINLevelNew.SelectedIndex = Trim(dReader("IDAccessPINLevel").ToString)
                cbPersonAntipassbackLevelNew.SelectedIndex = Trim(dReader("IDAntipassbackLevel").ToString)
                cbPersonAntipassbackModeLevelNew.SelectedIndex = Trim(dReader("IDAntipassbackModeLevel").ToString)
                cbPersonArmDisarmLevelNew.SelectedIndex = Trim(dReader("IDArmDisarmLevel").ToString)
                cbPersonVisitorLevelNew.SelectedIndex = Trim(dReader("IDVisitorLevel").ToString)


                'Additional Detail
                tbPersonTel1New.Text = Trim(dReader("PersonMobileNo").ToString)
                ' The contact and detail fields are copied as trimmed text with no conversion, so
                ' empty columns simply show empty boxes.
                tbPersonTel2New.Text = Trim(dReader("PersonHomeNo").ToString)
                tbPersonNationalityNew.Text = Trim(dReader("PersonAddress").ToString)
                tbPersonEmailNew.Text = Trim(dReader("PersonEmail").ToString)
                tbPersonTel3New.Text = Trim(dReader("PersonOfficeNo").ToString)
                tbPersonPlateNoNew.Text = Trim(dReader("PersonCarNo").ToString)
                tbPersonSocialNoNew.Text = Trim(dReader("PersonSocialNo").ToString)

                ' The registration date uses the same yyyyMMdd split-and-parse as the card dates
                ' and fails the same way on an empty value.
                deRegistrationDateNew.Text = Convert.ToDateTime(String.Format("{0}/{1}/{2}", Mid(dReader("PersonRegistrationDate").ToString, 1, 4), Mid(dReader("PersonRegistrationDate").ToString, 5, 2), Mid(dReader("PersonRegistrationDate").ToString, 7, 2)))
                tbPersonETCNew.Text = Trim(dReader("PersonETC").ToString)
                tbPersonMemoNew.Text = Trim(dReader("PersonMemo").ToString)

            End While
            Finally
            ' Closing here, before the photo load, frees the reader's connection before
            ' RetriveImageFROMDB issues its own query.
            dReader.Close()

            LayoutControlGroup.EndUpdate()
            End Try
        End If

        ' The photo is requested even when no reader was returned, using the same ID, and is drawn
        ' into pbPersonPhotoNew.
        RetriveImageFROMDB(strPersonID, pbPersonPhotoNew)

        'cardholders
        bPersonNew = False

        ' With bPersonNew set to False and strGlobalPersonID holding this ID, later code in the
        ' form treats the displayed person as an existing record rather than a new one.
        strGlobalPersonID = strPersonID
    End Sub


End Class
