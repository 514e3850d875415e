Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class ZenneVio
    Inherits XtraForm

    ''' <summary>
    ''' Saves the person on the New tab. It validates the form, rejects duplicate IDs and cards, and
    ''' unregisters replaced cards from devices. It then writes Data_Person, the three
    ''' Data_Person_Cardholder rows (IDIndex 1 to 3) and the biometric tables, saves the photo and
    ''' logs each enabled card. It returns True only after all of this runs, and False when
    ''' validation or a duplicate check stops it.
    ''' </summary>
    Private Function SavePersonDataNew() As Boolean

        ' Starts False and becomes True only after every write, the photo save and the flag reset,
        ' so each Exit Function and the early Return give the caller False.
        Dim result As Boolean
        ' For every per-card array, index 0 to 2 holds card tab 1 to 3, which is stored as IDIndex
        ' '1' to '3'.
        Dim strIDRF(2) As String
        ' Per-card password text, trimmed. Card 1's value is also copied into the Password column
        ' of the BS and UC fingerprint tables, so changing card 1's password changes those rows
        ' too.
        Dim arr_strPassword(2) As String
        ' Holds "1" or "0" per card. It goes straight into IDRFUSE, goes inverted into IDStop, and
        ' decides which cards get a log entry at the end.
        Dim arr_ceAccessCardEnable(2) As String
        ' The card type is stored as the combo's SelectedIndex turned into text and written to
        ' IDType. The position in the list is kept, not the caption, so reordering the combo's
        ' items changes what stored values mean.
        Dim arr_cbPersonCardType(2) As String
        ' The five access-right arrays hold combo captions. Each caption becomes an ID through
        ' getID while each SQL statement is built, not when it is read here.
        Dim arr_cbAccessRight1(2) As String
        Dim arr_cbAccessRight2(2) As String
        ' Declared with bound 3, which gives four elements. The code below fills and reads only
        ' indexes 0 to 2, as with the other per-card arrays.
        Dim arr_cbAccessRight3(3) As String
        Dim arr_cbAccessRight4(3) As String
        Dim arr_cbAccessRight5(3) As String
        ' Start dates as yyyyMMdd text, or a fallback or empty value as the per-card blocks
        ' decide. They are written to IDValidDateStart.
        Dim arr_deEnrollmentDate(2) As String
        ' End dates in the same form, written to IDValidDateEnd.
        Dim arr_deExpirationDate(2) As String
        ' Credit enable flag "1" or "0" for IDCreditEnable. The amount itself is kept as raw box
        ' text in the next array and stored in IDCredit.
        Dim arr_cePersonCredit(2) As String
        Dim arr_tbPersonCredit(2) As String
        ' Card-mode enable flag for IDModeEnable. The next array holds the selected mode's index
        ' as text for IDMode.
        Dim arr_cePersonCardMode(2) As String
        Dim arr_cbPersonCardMode(2) As String
        ' Enable flags for the start and end dates, stored in IDValidDateStartEnable and
        ' IDValidDateEndEnable. They are saved as ticked, whether or not the date box has text.
        Dim arr_ceEnrollmentDate(2) As String
        Dim arr_ceExpirationDate(2) As String
        ' Person-level index values, filled from the single level combos after the three card
        ' blocks.
        Dim strPersonAccessLevel As String
        Dim strPersonAccessModeLevel As String
        Dim strPersonAccessPINLevel As String
        Dim strPersonAntipassbackLevel As String
        Dim strPersonAntipassbackModeLevel As String
        Dim strPersonArmDisarmLevel As String
        Dim strPersonVisitorLevel As String
        ' Starts empty and is overwritten by each getID call. It is not reset between statements,
        ' so it always holds the most recent lookup.
        Dim strAccessRightID As String = ""
        ' Output group enable flag per card, stored in IDOutputEnable. The next array holds the
        ' looked-up OutputGroupCode for IDOutputID.
        Dim arr_ceOutputGroup(2) As String
        Dim arr_cbPersonOutputGroup(2) As String

        ' Reused for every statement. Each block rebuilds it from scratch and hands the full text
        ' to cmdExcuteNonQuery before the next block starts.
        Dim strSQL As String
        ' Doubles each single quote so a value can sit inside an N'...' literal; O'Neil becomes
        ' O''Neil. Dates, flags, indexes, login ID and IP below are concatenated without it.
        Dim sqlValue As Func(Of String, String) = Function(value As String) Replace(value, "'", "''")

        ' logDetailPre describes the person once. logDetailPost is rebuilt for each enabled card,
        ' and both go into the same SaveUserManagementLog call.
        Dim logDetailPre As String
        Dim logDetailPost As String

        ' Receives the Boolean that each device unregister call returns. Every assignment
        ' overwrites the previous one.
        Dim bUnregProcess As Boolean

        result = False

        ' Validation runs before any database read or write, so a failed form changes nothing.
        If ValidCheckPersonNew() = False Then Return result

        ' Read the stored card numbers before anything is written. The unregister step compares
        ' them with the form values to find replaced cards, and the iris UPDATE uses card 1's old
        ' number to find its row.
        Dim strStoredPersonID As String = If(bPersonNew = True, Trim(tbPersonIDNew.Text), strGlobalPersonID)
        ' getFieldValueWhere reads IDRF from the Data_Person_Cardholder row that matches the WHERE
        ' text, one query per IDIndex. The results go into members declared outside this method,
        ' and the unregister block and the iris UPDATE compare against these stored values.
        m_CardHolderCard1 = CyteTecon.CommonFunctions.getFieldValueWhere("IDRF", "Data_Person_Cardholder", "PersonID = N'" & sqlValue(strStoredPersonID) & "' AND IDIndex = '1'")
        m_CardHolderCard2 = CyteTecon.CommonFunctions.getFieldValueWhere("IDRF", "Data_Person_Cardholder", "PersonID = N'" & sqlValue(strStoredPersonID) & "' AND IDIndex = '2'")
        m_CardHolderCard3 = CyteTecon.CommonFunctions.getFieldValueWhere("IDRF", "Data_Person_Cardholder", "PersonID = N'" & sqlValue(strStoredPersonID) & "' AND IDIndex = '3'")


        Dim strPersonID As String
        Dim strPersonFullName As String
        Dim strPersonCompany As String
        Dim strPersonDepartment As String
        Dim strPersonTitle As String
        Dim strPersonTel1 As String
        Dim strPersonTel2 As String
        Dim strPersonTel3 As String
        Dim strPersonNationality As String
        Dim strPersonEmail As String
        Dim strPersonPlateNo As String
        Dim strPersonSocialNo As String
        Dim strPersonRegistrationDate As String
        Dim strPersonETC As String
        Dim strPersonMemo As String

        ' Trimmed the same way as the ID used for the stored-card lookup, so for a new person both
        ' use the same text. Leading and trailing spaces typed in the box never reach the
        ' database.
        strPersonID = Trim(tbPersonIDNew.Text)
        strPersonFullName = Trim(tbPersonNameNew.Text)
        ' Company, department and title are combo captions. Each caption is written to its Name
        ' column, and getID turns it into the matching ID column while the SQL is built.
        strPersonCompany = Trim(cbPersonCompanyNew.Text)
        strPersonDepartment = Trim(cbPersonDepartmentNew.Text)
        strPersonTitle = Trim(cbPersonTitleNew.Text)
        strPersonTel1 = Trim(tbPersonTel1New.Text)
        strPersonTel2 = Trim(tbPersonTel2New.Text)
        strPersonTel3 = Trim(tbPersonTel3New.Text)
        strPersonNationality = Trim(tbPersonNationalityNew.Text)
        strPersonEmail = Trim(tbPersonEmailNew.Text)
        strPersonPlateNo = Trim(tbPersonPlateNoNew.Text)
        ' The social number and plate number are trimmed text. The plate number is written to
        ' PersonCarNo.
        strPersonSocialNo = Trim(tbPersonSocialNoNew.Text)

        ' Stays as the raw box text (normally empty) when no registration date is entered.
        ' Otherwise it becomes yyyyMMdd.
        strPersonRegistrationDate = deRegistrationDateNew.Text
        ' Only non-empty text is converted, so an empty box never reaches CDate. The test compares
        ' the untrimmed text, so a box holding only spaces is still passed to CDate.
        If deRegistrationDateNew.Text <> "" Then
            Dim dtdeRegistrationDate As Date
            dtdeRegistrationDate = CDate(deRegistrationDateNew.Text)
            strPersonRegistrationDate = CStr(dtdeRegistrationDate.Year) & Format(dtdeRegistrationDate.Month, "00") & Format(dtdeRegistrationDate.Day, "00")
        End If

        ' The ETC and memo texts are trimmed. The memo is also copied into IDMemo of each of the
        ' three card rows.
        strPersonETC = Trim(tbPersonETCNew.Text)
        strPersonMemo = Trim(tbPersonMemoNew.Text)

        ' IIf returns Object, so the "1" or "0" is converted to String on assignment. The same
        ' pattern fills every flag array below.
        arr_ceAccessCardEnable(0) = IIf(ceAccessCardEnable1New.Checked = True, "1", "0")
        ' SelectedIndex is an Integer that Trim turns into text. It is "-1" when nothing is
        ' selected, and that value is stored as is.
        arr_cbPersonCardType(0) = Trim(cbPersonCardType1New.SelectedIndex)
        ' Trimmed card number for slot 1. An empty string means the slot has no card, and the
        ' duplicate and owner checks below test for "" before rejecting.
        strIDRF(0) = Trim(tbPersonCardNo1New.Text)
        ' Card 1's password is reused further down for the BS and UC fingerprint rows.
        arr_strPassword(0) = Trim(tbPersonPassword1New.Text)
        ' Captions of card 1's five access-right combos. They become IDs only while each SQL
        ' statement is built.
        arr_cbAccessRight1(0) = Trim(cbAccessRight11New.Text)
        arr_cbAccessRight2(0) = Trim(cbAccessRight12New.Text)
        arr_cbAccessRight3(0) = Trim(cbAccessRight13New.Text)
        arr_cbAccessRight4(0) = Trim(cbAccessRight14New.Text)
        arr_cbAccessRight5(0) = Trim(cbAccessRight15New.Text)
        ' Saved to IDValidDateStartEnable. Unlike cards 2 and 3, this flag does not choose card
        ' 1's start date value; only the box text does.
        arr_ceEnrollmentDate(0) = IIf(ceEnrollmentDate1New.Checked = True, "1", "0")
        ' Card 1 has no fallback start date. With the box empty, the element stays Nothing and
        ' reaches the SQL as N''.
        If deEnrollmentDate1New.Text <> "" Then
            Dim dtdeEnrollmentDate1 As Date
            dtdeEnrollmentDate1 = CDate(deEnrollmentDate1New.Text)
            ' Dates are stored as yyyyMMdd text. The month and day are zero-padded to two digits,
            ' so month 7 and day 4 give "0704" after the four-digit year. CDate parses with the
            ' current culture and throws on text it cannot read.
            arr_deEnrollmentDate(0) = CStr(dtdeEnrollmentDate1.Year) & Format(dtdeEnrollmentDate1.Month, "00") & Format(dtdeEnrollmentDate1.Day, "00")
        End If
        ' Flag for IDValidDateEndEnable. Unlike card 1's start flag, it also picks the initial end
        ' value on the next line.
        arr_ceExpirationDate(0) = IIf(ceExpirationDate1New.Checked = True, "1", "0")
        ' IIf evaluates both arguments before choosing, so Trim of the box text runs even when the
        ' fixed fallback is picked. Trace: checked with text first gives the typed text, then the
        ' block below rewrites it as yyyyMMdd.
        arr_deExpirationDate(0) = IIf(ceExpirationDate1New.Checked = True, Trim(deExpirationDate1New.Text), "20351231")

        ' A non-empty date box always overwrites the value set just above, even when the checkbox
        ' is off. The default therefore applies only when the box is empty and unchecked. When the
        ' box is empty and checked, the stored value is the empty string.
        If deExpirationDate1New.Text <> "" Then
            Dim dtExpirationDate As Date
            dtExpirationDate = CDate(deExpirationDate1New.Text)
            arr_deExpirationDate(0) = CStr(dtExpirationDate.Year) & Format(dtExpirationDate.Month, "00") & Format(dtExpirationDate.Day, "00")
        End If

        ' The credit amount on the next line is raw, untrimmed box text that this method does not
        ' check as a number. It is escaped with sqlValue when written.
        arr_cePersonCredit(0) = IIf(cePersonCredit1New.Checked = True, "1", "0")
        arr_tbPersonCredit(0) = tbPersonCredit1New.Text
        arr_cePersonCardMode(0) = IIf(cePersonCardMode1New.Checked = True, "1", "0")
        ' SelectedIndex is an Integer. Assigning it to the String array converts it to text such
        ' as "2", or "-1" with nothing selected, with the same result Trim gives for the card
        ' type.
        arr_cbPersonCardMode(0) = cbPersonCardMode1New.SelectedIndex

        ' Flag for IDOutputEnable. The output group code below is looked up whether or not this
        ' box is ticked.
        arr_ceOutputGroup(0) = IIf(cePersonOutputGroup1New.Checked = True, "1", "0")
        ' The combo shows the output group name. The stored value is the matching OutputGroupCode
        ' looked up by that name.
        arr_cbPersonOutputGroup(0) = CyteTecon.CommonFunctions.getFieldValue("OutputGroupCode", "System_Device_Output_Group_Code", "OutputGroupName", cbPersonOutputGroup1New.Text)

        ' Card 2 repeats card 1's reads with the slot 2 controls. Unlike card 1, its start date
        ' gets a checkbox-driven fallback, as card 3's does.
        arr_ceAccessCardEnable(1) = IIf(ceAccessCardEnable2New.Checked = True, "1", "0")
        arr_cbPersonCardType(1) = Trim(cbPersonCardType2New.SelectedIndex)
        strIDRF(1) = Trim(tbPersonCardNo2New.Text)
        arr_strPassword(1) = Trim(tbPersonPassword2New.Text)
        arr_cbAccessRight1(1) = Trim(cbAccessRight21New.Text)
        arr_cbAccessRight2(1) = Trim(cbAccessRight22New.Text)
        arr_cbAccessRight3(1) = Trim(cbAccessRight23New.Text)
        arr_cbAccessRight4(1) = Trim(cbAccessRight24New.Text)
        arr_cbAccessRight5(1) = Trim(cbAccessRight25New.Text)
        ' Here the flag also picks the start date's first value on the next line, which card 1's
        ' start flag does not.
        arr_ceEnrollmentDate(1) = IIf(ceEnrollmentDate2New.Checked = True, "1", "0")
        ' The fallback applies only when unchecked and the date box is empty. Any text in the box
        ' replaces it in the block below.
        arr_deEnrollmentDate(1) = IIf(ceEnrollmentDate2New.Checked = True, Trim(deEnrollmentDate2New.Text), "20000101")
        ' When the box is checked but empty, IIf copies the empty text, this block is skipped, and
        ' the element ends as the empty string.
        If deEnrollmentDate2New.Text <> "" Then
            Dim dtdeEnrollmentDate2 As Date
            dtdeEnrollmentDate2 = CDate(deEnrollmentDate2New.Text)
            arr_deEnrollmentDate(1) = CStr(dtdeEnrollmentDate2.Year) & Format(dtdeEnrollmentDate2.Month, "00") & Format(dtdeEnrollmentDate2.Day, "00")
        End If
        arr_ceExpirationDate(1) = IIf(ceExpirationDate2New.Checked = True, "1", "0")
        arr_deExpirationDate(1) = IIf(ceExpirationDate2New.Checked = True, Trim(deExpirationDate2New.Text), "20351231")

        If deExpirationDate2New.Text <> "" Then
            Dim dtExpirationDate As Date
            dtExpirationDate = CDate(deExpirationDate2New.Text)
            arr_deExpirationDate(1) = CStr(dtExpirationDate.Year) & Format(dtExpirationDate.Month, "00") & Format(dtExpirationDate.Day, "00")
        End If

        ' Credit, mode and output group for card 2 follow the same rules as card 1.
        arr_cePersonCredit(1) = IIf(cePersonCredit2New.Checked = True, "1", "0")
        arr_tbPersonCredit(1) = tbPersonCredit2New.Text
        arr_cePersonCardMode(1) = IIf(cePersonCardMode2New.Checked = True, "1", "0")
        arr_cbPersonCardMode(1) = cbPersonCardMode2New.SelectedIndex
        arr_ceOutputGroup(1) = IIf(cePersonOutputGroup2New.Checked = True, "1", "0")
        arr_cbPersonOutputGroup(1) = CyteTecon.CommonFunctions.getFieldValue("OutputGroupCode", "System_Device_Output_Group_Code", "OutputGroupName", cbPersonOutputGroup2New.Text)

        ' Card 3 follows card 2 exactly, including the fixed start and end fallbacks and the
        ' override by non-empty date text.
        arr_ceAccessCardEnable(2) = IIf(ceAccessCardEnable3New.Checked = True, "1", "0")
        arr_cbPersonCardType(2) = Trim(cbPersonCardType3New.SelectedIndex)
        strIDRF(2) = Trim(tbPersonCardNo3New.Text)
        arr_strPassword(2) = Trim(tbPersonPassword3New.Text)
        arr_cbAccessRight1(2) = Trim(cbAccessRight31New.Text)
        arr_cbAccessRight2(2) = Trim(cbAccessRight32New.Text)
        arr_cbAccessRight3(2) = Trim(cbAccessRight33New.Text)
        arr_cbAccessRight4(2) = Trim(cbAccessRight34New.Text)
        arr_cbAccessRight5(2) = Trim(cbAccessRight35New.Text)
        arr_ceEnrollmentDate(2) = IIf(ceEnrollmentDate3New.Checked = True, "1", "0")
        arr_deEnrollmentDate(2) = IIf(ceEnrollmentDate3New.Checked = True, Trim(deEnrollmentDate3New.Text), "20000101")
        If deEnrollmentDate3New.Text <> "" Then
            Dim dtdeEnrollmentDate3 As Date
            dtdeEnrollmentDate3 = CDate(deEnrollmentDate3New.Text)
            arr_deEnrollmentDate(2) = CStr(dtdeEnrollmentDate3.Year) & Format(dtdeEnrollmentDate3.Month, "00") & Format(dtdeEnrollmentDate3.Day, "00")
        End If
        arr_ceExpirationDate(2) = IIf(ceExpirationDate3New.Checked = True, "1", "0")
        arr_deExpirationDate(2) = IIf(ceExpirationDate3New.Checked = True, Trim(deExpirationDate3New.Text), "20351231")

        If deExpirationDate3New.Text <> "" Then
            Dim dtExpirationDate As Date
            dtExpirationDate = CDate(deExpirationDate3New.Text)
            arr_deExpirationDate(2) = CStr(dtExpirationDate.Year) & Format(dtExpirationDate.Month, "00") & Format(dtExpirationDate.Day, "00")
        End If

        arr_cePersonCredit(2) = IIf(cePersonCredit3New.Checked = True, "1", "0")
        arr_tbPersonCredit(2) = tbPersonCredit3New.Text
        arr_cePersonCardMode(2) = IIf(cePersonCardMode3New.Checked = True, "1", "0")
        arr_cbPersonCardMode(2) = cbPersonCardMode3New.SelectedIndex
        arr_ceOutputGroup(2) = IIf(cePersonOutputGroup3New.Checked = True, "1", "0")
        arr_cbPersonOutputGroup(2) = CyteTecon.CommonFunctions.getFieldValue("OutputGroupCode", "System_Device_Output_Group_Code", "OutputGroupName", cbPersonOutputGroup3New.Text)

        ' These person-level settings come from single combos and are written identically into all
        ' three card rows.
        strPersonAccessLevel = Trim(cbPersonAccessLevelNew.SelectedIndex)
        ' Each level value takes the same column position in all three INSERTs and all three
        ' UPDATEs, so adding a level means editing six statements.
        strPersonAccessModeLevel = Trim(cbPersonAccessModeLevelNew.SelectedIndex)
        strPersonAccessPINLevel = Trim(cbPersonAccessPINLevelNew.SelectedIndex)
        strPersonAntipassbackLevel = Trim(cbPersonAntipassbackLevelNew.SelectedIndex)
        strPersonAntipassbackModeLevel = Trim(cbPersonAntipassbackModeLevelNew.SelectedIndex)
        strPersonArmDisarmLevel = Trim(cbPersonArmDisarmLevelNew.SelectedIndex)
        strPersonVisitorLevel = Trim(cbPersonVisitorLevelNew.SelectedIndex)

        ' For a new person, the ID must be unused and every non-empty card number must be
        ' unregistered. The first failure shows a message and returns False before anything is
        ' written.
        If bPersonNew = True Then
            ' CheckPersonIDDuplicate gets the trimmed form ID. True stops the save with the
            ' msg0014 message before any write.
            If CheckPersonIDDuplicate(strPersonID) = True Then
                MsgBox(msg0014, MsgBoxStyle.Exclamation, "VantagePoint")
                ' Exit Function returns the function's current value, which is still False here.
                Exit Function
            End If

            ' VB's And does not short-circuit, so CheckCardDuplicate is also called for an empty
            ' card number. The empty test still stops the rejection.
            If CheckCardDuplicate(strIDRF(0)) = True And strIDRF(0) <> "" Then
                ' The message starts with the tab caption so the user can see which card slot
                ' holds the duplicate number.
                MsgBox(tabAccessCard1New.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            ' The checks run in slot order and stop at the first hit. When slots 1 and 3 both hit,
            ' only slot 1 is reported.
            If CheckCardDuplicate(strIDRF(1)) = True And strIDRF(1) <> "" Then
                MsgBox(tabAccessCard2New.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            If CheckCardDuplicate(strIDRF(2)) = True And strIDRF(2) <> "" Then
                MsgBox(tabAccessCard3New.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
        Else
            ' When the ID has changed, the new ID is also checked for duplicates. The per-card
            ' owner checks below run whether or not the ID has changed.
            If strGlobalPersonID <> strPersonID Then
                ' Skipped when the ID is unchanged, since the ID then belongs to this person's own
                ' row.
                If CheckPersonIDDuplicate(strPersonID) = True Then
                    MsgBox(msg0014, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
            End If
                ' A card number is refused only when some other person holds it. Cards already
                ' held by this person pass, and so do empty card numbers.
                If strIDRF(0) <> "" And CheckCardHolderID(strIDRF(0)) <> "" And CheckCardHolderID(strIDRF(0)) <> strGlobalPersonID Then
                    MsgBox(tabAccessCard1New.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                If strIDRF(1) <> "" And CheckCardHolderID(strIDRF(1)) <> "" And CheckCardHolderID(strIDRF(1)) <> strGlobalPersonID Then
                    MsgBox(tabAccessCard2New.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                If strIDRF(2) <> "" And CheckCardHolderID(strIDRF(2)) <> "" And CheckCardHolderID(strIDRF(2)) <> strGlobalPersonID Then
                    MsgBox(tabAccessCard3New.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
        End If

        ' Replaced cards are removed from devices before the database rows are overwritten. The
        ' call uses strGlobalPersonID because the device entries are still under the old ID.
        ' Nothing is unregistered when the stored card is empty or unchanged. Only card 1 also
        ' removes the person from the fingerprint and iris devices.
        If bPersonNew = False Then
            ' Example: stored "100" with form "200" unregisters 100. Stored "100" with form "100",
            ' or an empty stored value, skips the block. And evaluates both sides here too.
            If m_CardHolderCard1 <> "" And m_CardHolderCard1 <> strIDRF(0) Then
                ' The wait dialog stays open only while card 1's device calls run. The card 2 and
                ' 3 calls below run without it.
                Using fwait As New WaitDialogForm(msg0907, msg0901, New Size(1200, 80))
                    ' Removes the old card 1 number from the card devices under the old person ID.
                    UnregisterCardDataFromDevice(strGlobalPersonID, m_CardHolderCard1)
                    bUnregProcess = False
                    ' The fingerprint and iris unregister calls get the name typed on the form,
                    ' not the stored name, along with the old person ID. Each call's result
                    ' replaces bUnregProcess.
                    bUnregProcess = UnregisterUserFromFingerprintTSG(strGlobalPersonID, strPersonFullName)
                    bUnregProcess = False
                    bUnregProcess = UnregisterUserFromFingerprintBS(strGlobalPersonID, strPersonFullName)
                    bUnregProcess = UnregisterUserFromFingerprintUC(strGlobalPersonID, strPersonFullName)
                    bUnregProcess = False
                    ' Passes the string "Unreg" as the mode argument, together with the old card 1
                    ' number and the old ID.
                    bUnregProcess = RegUnregisterUserToIris(strGlobalPersonID, m_CardHolderCard1, strPersonFullName, "Unreg")
                End Using
            End If
            ' Same old-versus-new test as card 1, using slot 2's stored number and slot 2's form
            ' value.
            If m_CardHolderCard2 <> "" And m_CardHolderCard2 <> strIDRF(1) Then
                UnregisterCardDataFromDevice(strGlobalPersonID, m_CardHolderCard2)
            End If
            If m_CardHolderCard3 <> "" And m_CardHolderCard3 <> strIDRF(2) Then
                UnregisterCardDataFromDevice(strGlobalPersonID, m_CardHolderCard3)
            End If
        End If

        ' The text from tbPersonNationalityNew goes into PersonAddress, and PersonNationality is
        ' written as an empty string. The UPDATE branch uses the same mapping, so keep both
        ' branches in step. Tel1, Tel2 and Tel3 map to the mobile, home and office columns.
        If bPersonNew = True Then
            ' The 25 column names pair by position with the 25 VALUES entries below. Inserting or
            ' removing one on either side shifts every later value into the wrong column.
            strSQL = "INSERT INTO Data_Person"
            strSQL = strSQL & " (PersonID, PersonLastName, PersonFirstName, CompanyID, CompanyName, DepartmentID, DepartmentName, " & _
            " TitleID, TitleName,  PersonEmail, PersonOfficeNo, PersonHomeNo,"
            strSQL = strSQL & " PersonMobileNo, PersonPhoto, PersonSocialNo, PersonCarNo, PersonNationality, PersonAddress, PersonETC, PersonMemo," & _
            " PersonRegistrationDate, PersonExpirationDate,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & sqlValue(strPersonID) & "',"
            ' The full name fills both PersonLastName and PersonFirstName, since the form has a
            ' single name box.
            strSQL = strSQL & "N'" & sqlValue(strPersonFullName) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonFullName) & "',"
            ' getID is called with an empty first argument, the caption and the category
            ' "Company", and its result is escaped before insertion. Department and title use the
            ' same pattern.
            strSQL = strSQL & "N'" & sqlValue(CyteTecon.CommonFunctions.getID("", strPersonCompany, "Company")) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonCompany) & "',"
            strSQL = strSQL & "N'" & sqlValue(CyteTecon.CommonFunctions.getID("", strPersonDepartment, "Department")) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonDepartment) & "',"
            strSQL = strSQL & "N'" & sqlValue(CyteTecon.CommonFunctions.getID("", strPersonTitle, "Title")) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonTitle) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonEmail) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonTel3) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonTel2) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonTel1) & "',"
            ' PersonPhoto is written as NULL here. SaveImageToDB stores the picture afterwards
            ' under the new ID.
            strSQL = strSQL & "NULL ,"
            ' Social number, then plate number; the plate number goes to PersonCarNo.
            strSQL = strSQL & "N'" & sqlValue(strPersonSocialNo) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonPlateNo) & "',"
            strSQL = strSQL & "N'',"
            strSQL = strSQL & "N'" & sqlValue(strPersonNationality) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonETC) & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonMemo) & "',"
            ' The same registration date is written to both PersonRegistrationDate and
            ' PersonExpirationDate.
            strSQL = strSQL & "N'" & strPersonRegistrationDate & "',"
            strSQL = strSQL & "N'" & strPersonRegistrationDate & "',"
            ' Local time as text. Each statement calls Now() separately, so rows saved in one pass
            ' can differ by a second or more.
            strSQL = strSQL & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLocalIP & "')"

        Else
            ' The expiration date is written only by the INSERT branch. Updating an existing person
            ' leaves it unchanged.
            strSQL = "UPDATE Data_Person"
            ' Sets PersonID to the form's ID. When the ID is unchanged, this writes the same value
            ' back.
            strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
            strSQL = strSQL & " PersonLastName = N'" & sqlValue(strPersonFullName) & "',"
            strSQL = strSQL & " PersonFirstName = N'" & sqlValue(strPersonFullName) & "',"
            strSQL = strSQL & " CompanyID = N'" & sqlValue(CyteTecon.CommonFunctions.getID("", strPersonCompany, "Company")) & "',"
            strSQL = strSQL & " CompanyName = N'" & sqlValue(strPersonCompany) & "',"
            strSQL = strSQL & " DepartmentID = N'" & sqlValue(CyteTecon.CommonFunctions.getID("", strPersonDepartment, "Department")) & "',"
            strSQL = strSQL & " DepartmentName = N'" & sqlValue(strPersonDepartment) & "',"
            strSQL = strSQL & " TitleID = N'" & sqlValue(CyteTecon.CommonFunctions.getID("", strPersonTitle, "Title")) & "',"
            strSQL = strSQL & " TitleName = N'" & sqlValue(strPersonTitle) & "',"
            strSQL = strSQL & " PersonEmail = N'" & sqlValue(strPersonEmail) & "',"
            strSQL = strSQL & " PersonOfficeNo = N'" & sqlValue(strPersonTel3) & "',"
            strSQL = strSQL & " PersonHomeNo = N'" & sqlValue(strPersonTel2) & "',"
            strSQL = strSQL & " PersonMobileNo = N'" & sqlValue(strPersonTel1) & "',"
            ' The update also clears the stored photo. SaveImageToDB writes the picture box's
            ' image again near the end of the method.
            strSQL = strSQL & " PersonPhoto = NULL,"
            strSQL = strSQL & " PersonSocialNo = N'" & sqlValue(strPersonSocialNo) & "',"
            strSQL = strSQL & " PersonCarNo = N'" & sqlValue(strPersonPlateNo) & "',"
            strSQL = strSQL & " PersonNationality = N'',"
            strSQL = strSQL & " PersonETC = N'" & sqlValue(strPersonETC) & "',"
            strSQL = strSQL & " PersonAddress = N'" & sqlValue(strPersonNationality) & "',"
            strSQL = strSQL & " PersonMemo = N'" & sqlValue(strPersonMemo) & "',"
            ' This branch passes the registration date through sqlValue, while the INSERT
            ' concatenates it directly. The value is either "" or yyyyMMdd digits, so both produce
            ' the same text.
            strSQL = strSQL & " PersonRegistrationDate = N'" & sqlValue(strPersonRegistrationDate) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & " LastUpdateIP = N'" & CyteTecon.Common.gLocalIP & "'"
            ' Filtered by the old ID so that a changed PersonID in the SET clause renames the row.
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
        End If
        ' Runs the person statement first. The statements that follow each run in their own call,
        ' in this order: card 1 row, the TSG, BS, UC and iris rows, then the card 2 and card 3
        ' rows.
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        If bPersonNew = True Then
            ' Card 1 row: 41 columns paired with 41 values. The same list appears again in the
            ' card 2 and card 3 INSERTs, so a new column must go into all three lists and all
            ' three VALUES sequences.
            strSQL = "INSERT INTO Data_Person_Cardholder"
            ' The column list and the VALUES sequence below must stay in the same order and count.
            ' Each value line fills the column in the same position.
            strSQL = strSQL & " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
            " IDAccessRightID2, IDAccessRightID3, IDAccessRightID4, IDAccessRightID5, IDAccessRightID6, IDAccessRightID7, IDAccessRightID8, IDAccessRightID9, IDAccessRightID10, IDType,"
            strSQL = strSQL & " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable, IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL = strSQL & " IDAntipassbackEnable, IDAntipassbackMode, " & _
            " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel, IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP, IndiAccessRightUse, IDValidDateStartEnable, IDValidDateEndEnable)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & sqlValue(strPersonID) & "',"
            ' IDIndex is written as the text '1'. The UPDATE branches and the TSG filter match it
            ' as N'1'.
            strSQL = strSQL & "N'1',"
            strSQL = strSQL & "N'" & sqlValue(strIDRF(0)) & "',"
            ' IDRFUSE takes the enable flag as it is, and IDStop further down takes its inverse.
            strSQL = strSQL & "N'" & arr_ceAccessCardEnable(0) & "',"
            strSQL = strSQL & "N'" & sqlValue(arr_strPassword(0)) & "',"
            ' getID converts each access-right caption with the category "AccessRight" just before
            ' its value is appended, and the result is escaped.
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight1(0), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight2(0), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight3(0), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight4(0), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight5(0), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            ' strAccessRightID still holds the ID looked up for access right 5. Columns 6 to 10
            ' therefore receive that same ID on insert, whereas the UPDATE branch sets them to
            ' empty.
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            ' IDType gets the card type's index text, which is "-1" when no type is selected.
            strSQL = strSQL & "N'" & arr_cbPersonCardType(0) & "',"
            strSQL = strSQL & "N'" & arr_deEnrollmentDate(0) & "',"
            ' For card 1 the end value is yyyyMMdd, the fixed fallback or "", as traced in the
            ' card 1 block.
            strSQL = strSQL & "N'" & arr_deExpirationDate(0) & "',"
            strSQL = strSQL & "N'" & arr_cePersonCredit(0) & "',"
            ' The credit text is raw box text, so it is escaped like the other free-text values.
            strSQL = strSQL & "N'" & sqlValue(arr_tbPersonCredit(0)) & "',"
            strSQL = strSQL & "N'" & arr_cePersonCardMode(0) & "',"
            ' IDMode gets the mode index text, which is "-1" with no selection.
            strSQL = strSQL & "N'" & arr_cbPersonCardMode(0) & "',"
            ' IDStop is the inverse of IDRFUSE: an enabled card ("1") is written with stop "0",
            ' and a disabled one with "1".
            strSQL = strSQL & "N'" & IIf(arr_ceAccessCardEnable(0) = "0", "1", "0") & "',"
            strSQL = strSQL & "N'" & arr_ceOutputGroup(0) & "',"
            ' IDOutputID gets the code found for the output group name, escaped because it comes
            ' from a lookup.
            strSQL = strSQL & "N'" & sqlValue(arr_cbPersonOutputGroup(0)) & "',"
            ' The person-level index values go into each card row unchanged.
            strSQL = strSQL & "N'" & strPersonAccessLevel & "',"
            strSQL = strSQL & "N'" & strPersonAccessModeLevel & "',"
            strSQL = strSQL & "N'" & strPersonAccessPINLevel & "',"
            ' Antipassback enable and mode are fixed at "0" on insert. The UPDATE branch does not
            ' touch these two columns.
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "N'" & strPersonAntipassbackLevel & "',"
            strSQL = strSQL & "N'" & strPersonAntipassbackModeLevel & "',"
            strSQL = strSQL & "N'" & strPersonArmDisarmLevel & "',"
            strSQL = strSQL & "N'" & strPersonVisitorLevel & "',"
            ' The person memo goes into IDMemo of each card row, so all three rows and Data_Person
            ' hold the same memo.
            strSQL = strSQL & "N'" & sqlValue(strPersonMemo) & "',"
            ' Each card row takes its own Now() reading.
            strSQL = strSQL & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLocalIP & "',"
            ' IndiAccessRightUse is always saved as 0, on insert and on update alike.
            strSQL = strSQL & "N'" & 0 & "',"
            ' The two date enable flags come last, matching the last two names in the column list.
            strSQL = strSQL & "N'" & arr_ceEnrollmentDate(0) & "',"
            strSQL = strSQL & "N'" & arr_ceExpirationDate(0) & "')"
        Else
            ' Existing rows are matched by the old person ID and a fixed IDIndex. The update
            ' therefore assumes the person already has rows 1 to 3, as the insert branch creates.
            strSQL = "UPDATE Data_Person_Cardholder"
            ' Also renames the card row when the ID has changed. The WHERE at the end still uses
            ' the old ID.
            strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
            strSQL = strSQL & " IDRF = N'" & sqlValue(strIDRF(0)) & "',"
            strSQL = strSQL & " IDRFUSE = N'" & arr_ceAccessCardEnable(0) & "',"
            strSQL = strSQL & " IDPassword = N'" & sqlValue(arr_strPassword(0)) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight1(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID1 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight2(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID2 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight3(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID3 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight4(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID4 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight5(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID5 = N'" & sqlValue(strAccessRightID) & "',"
            ' Columns 6 to 10 are cleared on each update. A person first inserted with repeated
            ' IDs there has empty values after the first edit.
            strSQL = strSQL & " IDAccessRightID6 = N'',"
            strSQL = strSQL & " IDAccessRightID7 = N'',"
            strSQL = strSQL & " IDAccessRightID8 = N'',"
            strSQL = strSQL & " IDAccessRightID9 = N'',"
            strSQL = strSQL & " IDAccessRightID10 = N'',"
            ' Same mapping as the INSERT: index text for IDType, and yyyyMMdd, fallback or empty
            ' text for the date columns.
            strSQL = strSQL & " IDType = N'" & arr_cbPersonCardType(0) & "',"
            strSQL = strSQL & " IDValidDateStart = N'" & arr_deEnrollmentDate(0) & "',"
            strSQL = strSQL & " IDValidDateEnd = N'" & arr_deExpirationDate(0) & "',"
            strSQL = strSQL & " IDCreditEnable = N'" & arr_cePersonCredit(0) & "',"
            strSQL = strSQL & " IDCredit = N'" & sqlValue(arr_tbPersonCredit(0)) & "',"
            strSQL = strSQL & " IDModeEnable =N'" & arr_cePersonCardMode(0) & "',"
            strSQL = strSQL & " IDMode = N'" & arr_cbPersonCardMode(0) & "',"
            strSQL = strSQL & " IDStop = N'" & IIf(arr_ceAccessCardEnable(0) = "0", "1", "0") & "',"
            strSQL = strSQL & " IDOutputEnable = N'" & arr_ceOutputGroup(0) & "',"
            strSQL = strSQL & " IDOutputID = N'" & sqlValue(arr_cbPersonOutputGroup(0)) & "',"
            strSQL = strSQL & " IDAccessLevel = N'" & strPersonAccessLevel & "',"
            strSQL = strSQL & " IDAccessModeLevel = N'" & strPersonAccessModeLevel & "',"
            strSQL = strSQL & " IDAccessPINLevel = N'" & strPersonAccessPINLevel & "',"
            strSQL = strSQL & " IDAntipassbackLevel = N'" & strPersonAntipassbackLevel & "',"
            strSQL = strSQL & " IDAntipassbackModeLevel = N'" & strPersonAntipassbackModeLevel & "',"
            strSQL = strSQL & " IDArmDisarmLevel = N'" & strPersonArmDisarmLevel & "',"
            strSQL = strSQL & " IDVisitorLevel = N'" & strPersonVisitorLevel & "',"
            strSQL = strSQL & " IDMemo = N'" & sqlValue(strPersonMemo) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & " LastUpdateIP = N'" & CyteTecon.Common.gLocalIP & "',"
            strSQL = strSQL & " IndiAccessRightUse = N'" & 0 & "',"
            strSQL = strSQL & " IDValidDateStartEnable = N'" & arr_ceEnrollmentDate(0) & "',"
            strSQL = strSQL & " IDValidDateEndEnable = N'" & arr_ceExpirationDate(0) & "'"
            ' Narrowed to slot 1 by IDIndex. Without that filter, every card row of the person
            ' would receive card 1's values.
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
            strSQL = strSQL & " AND IDIndex ="
            strSQL = strSQL & "N'" & "1" & "'"
        End If
        ' The card 1 statement runs before any biometric update, so Data_Person_Cardholder already
        ' shows the new card 1 number when the fingerprint and iris rows are moved.
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)


        ' These biometric updates run for both new and existing persons. They move the rows to the
        ' new ID and set IDRF to card 1's number.
        strSQL = "UPDATE Data_Person_Fingerprint_TSG"
        ' PersonID takes the new ID and IDRF takes the form's card 1 number, even when card 1 is
        ' empty.
        strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
        strSQL = strSQL & " IDRF = N'" & sqlValue(strIDRF(0)) & "'"
        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
        ' Restricted to IDIndex '1', unlike the BS and UC updates that follow.
        strSQL = strSQL & " AND IDIndex ="
        strSQL = strSQL & "N'" & "1" & "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)


        ' Unlike the TSG table, this WHERE has no IDIndex filter, so every row of the person is
        ' updated. Each row gets card 1's number and card 1's password.
        strSQL = "UPDATE Data_Person_Fingerprint_BS"
        ' New ID, card 1's number and card 1's password, each escaped with sqlValue.
        strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
        strSQL = strSQL & " IDRF = N'" & sqlValue(strIDRF(0)) & "',"
        strSQL = strSQL & " Password = N'" & sqlValue(arr_strPassword(0)) & "'"
        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)


        ' Same shape as the BS update: no IDIndex filter, card 1's number and password, rows
        ' matched by the old ID.
        strSQL = "UPDATE Data_Person_Fingerprint_UC"
        strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
        strSQL = strSQL & " IDRF = N'" & sqlValue(strIDRF(0)) & "',"
        strSQL = strSQL & " Password = N'" & sqlValue(arr_strPassword(0)) & "'"
        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' The iris row is matched by the previous card 1 number as well as the old person ID, so
        ' only the iris record tied to that card is renamed and re-carded. This relies on
        ' m_CardHolderCard1 having been read before the Data_Person_Cardholder update.
        strSQL = "UPDATE Data_Person_Iris"
        strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
        strSQL = strSQL & " IDRF = N'" & sqlValue(strIDRF(0)) & "'"
        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
        strSQL = strSQL & " AND IDRF ="
        ' With no stored card 1, the filter becomes IDRF = N'' and matches only iris rows whose
        ' IDRF is empty.
        strSQL = strSQL & "N'" & sqlValue(m_CardHolderCard1) & "'"
        ' After this runs, the matched iris row holds the form's card 1 number, the same value the
        ' card 1 row now holds.
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' Card 2 row, built like card 1's from index 1 of every array, with IDIndex '2'.
        If bPersonNew = True Then
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL = strSQL & " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
            " IDAccessRightID2, IDAccessRightID3, IDAccessRightID4, IDAccessRightID5, IDAccessRightID6, IDAccessRightID7, IDAccessRightID8, IDAccessRightID9, IDAccessRightID10, IDType,"
            strSQL = strSQL & " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable, IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL = strSQL & " IDAntipassbackEnable, IDAntipassbackMode, " & _
            " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel, IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP, IndiAccessRightUse, IDValidDateStartEnable, IDValidDateEndEnable)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & sqlValue(strPersonID) & "',"
            ' IDIndex '2' ties this row to card tab 2.
            strSQL = strSQL & "N'2',"
            strSQL = strSQL & "N'" & sqlValue(strIDRF(1)) & "',"
            strSQL = strSQL & "N'" & arr_ceAccessCardEnable(1) & "',"
            strSQL = strSQL & "N'" & sqlValue(arr_strPassword(1)) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight1(1), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight2(1), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight3(1), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight4(1), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight5(1), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            ' As for card 1, columns 6 to 10 repeat the ID looked up for card 2's fifth access
            ' right.
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & arr_cbPersonCardType(1) & "',"
            strSQL = strSQL & "N'" & arr_deEnrollmentDate(1) & "',"
            strSQL = strSQL & "N'" & arr_deExpirationDate(1) & "',"
            strSQL = strSQL & "N'" & arr_cePersonCredit(1) & "',"
            strSQL = strSQL & "N'" & sqlValue(arr_tbPersonCredit(1)) & "',"
            strSQL = strSQL & "N'" & arr_cePersonCardMode(1) & "',"
            strSQL = strSQL & "N'" & arr_cbPersonCardMode(1) & "',"
            strSQL = strSQL & "N'" & IIf(arr_ceAccessCardEnable(1) = "0", "1", "0") & "',"
            strSQL = strSQL & "N'" & arr_ceOutputGroup(1) & "',"
            strSQL = strSQL & "N'" & sqlValue(arr_cbPersonOutputGroup(1)) & "',"
            strSQL = strSQL & "N'" & strPersonAccessLevel & "',"
            strSQL = strSQL & "N'" & strPersonAccessModeLevel & "',"
            strSQL = strSQL & "N'" & strPersonAccessPINLevel & "',"
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "N'" & strPersonAntipassbackLevel & "',"
            strSQL = strSQL & "N'" & strPersonAntipassbackModeLevel & "',"
            strSQL = strSQL & "N'" & strPersonArmDisarmLevel & "',"
            strSQL = strSQL & "N'" & strPersonVisitorLevel & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonMemo) & "',"
            strSQL = strSQL & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLocalIP & "',"
            strSQL = strSQL & "N'" & 0 & "',"
            strSQL = strSQL & "N'" & arr_ceEnrollmentDate(1) & "',"
            strSQL = strSQL & "N'" & arr_ceExpirationDate(1) & "')"
        Else
            ' Matched by the old ID and IDIndex '2' at the end of the statement.
            strSQL = "UPDATE Data_Person_Cardholder"
            strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
            strSQL = strSQL & " IDRF = N'" & sqlValue(strIDRF(1)) & "',"
            strSQL = strSQL & " IDRFUSE = N'" & arr_ceAccessCardEnable(1) & "',"
            strSQL = strSQL & " IDPassword = N'" & sqlValue(arr_strPassword(1)) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight1(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID1 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight2(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID2 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight3(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID3 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight4(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID4 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight5(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID5 = N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & " IDAccessRightID6 = N'',"
            strSQL = strSQL & " IDAccessRightID7 = N'',"
            strSQL = strSQL & " IDAccessRightID8 = N'',"
            strSQL = strSQL & " IDAccessRightID9 = N'',"
            strSQL = strSQL & " IDAccessRightID10 = N'',"
            strSQL = strSQL & " IDType = N'" & arr_cbPersonCardType(1) & "',"
            strSQL = strSQL & " IDValidDateStart = N'" & arr_deEnrollmentDate(1) & "',"
            strSQL = strSQL & " IDValidDateEnd = N'" & arr_deExpirationDate(1) & "',"
            strSQL = strSQL & " IDCreditEnable = N'" & arr_cePersonCredit(1) & "',"
            strSQL = strSQL & " IDCredit = N'" & sqlValue(arr_tbPersonCredit(1)) & "',"
            strSQL = strSQL & " IDModeEnable = N'" & arr_cePersonCardMode(1) & "',"
            strSQL = strSQL & " IDMode = N'" & arr_cbPersonCardMode(1) & "',"
            strSQL = strSQL & " IDStop = N'" & IIf(arr_ceAccessCardEnable(1) = "0", "1", "0") & "',"
            strSQL = strSQL & " IDOutputEnable = N'" & arr_ceOutputGroup(1) & "',"
            strSQL = strSQL & " IDOutputID = N'" & sqlValue(arr_cbPersonOutputGroup(1)) & "',"
            strSQL = strSQL & " IDAccessLevel = N'" & strPersonAccessLevel & "',"
            strSQL = strSQL & " IDAccessModeLevel = N'" & strPersonAccessModeLevel & "',"
            strSQL = strSQL & " IDAccessPINLevel = N'" & strPersonAccessPINLevel & "',"
            strSQL = strSQL & " IDAntipassbackLevel = N'" & strPersonAntipassbackLevel & "',"
            strSQL = strSQL & " IDAntipassbackModeLevel = N'" & strPersonAntipassbackModeLevel & "',"
            strSQL = strSQL & " IDArmDisarmLevel = N'" & strPersonArmDisarmLevel & "',"
            strSQL = strSQL & " IDVisitorLevel = N'" & strPersonVisitorLevel & "',"
            strSQL = strSQL & " IDMemo = N'" & sqlValue(strPersonMemo) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & " LastUpdateIP = N'" & CyteTecon.Common.gLocalIP & "',"
            strSQL = strSQL & " IndiAccessRightUse = N'" & 0 & "',"
            strSQL = strSQL & " IDValidDateStartEnable = N'" & arr_ceEnrollmentDate(1) & "',"
            strSQL = strSQL & " IDValidDateEndEnable = N'" & arr_ceExpirationDate(1) & "'"
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
            strSQL = strSQL & " AND IDIndex ="
            strSQL = strSQL & "N'" & "2" & "'"
        End If
        ' Runs the card 2 statement. Card 3 follows with the same pattern.
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' Card 3 row, built from index 2 of every array, with IDIndex '3'.
        If bPersonNew = True Then
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL = strSQL & " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
            " IDAccessRightID2, IDAccessRightID3, IDAccessRightID4, IDAccessRightID5, IDAccessRightID6, IDAccessRightID7, IDAccessRightID8, IDAccessRightID9, IDAccessRightID10, IDType,"
            strSQL = strSQL & " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable, IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL = strSQL & " IDAntipassbackEnable, IDAntipassbackMode, " & _
            " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel, IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP, IndiAccessRightUse, IDValidDateStartEnable, IDValidDateEndEnable)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & sqlValue(strPersonID) & "',"
            strSQL = strSQL & "N'3',"
            strSQL = strSQL & "N'" & sqlValue(strIDRF(2)) & "',"
            strSQL = strSQL & "N'" & arr_ceAccessCardEnable(2) & "',"
            strSQL = strSQL & "N'" & sqlValue(arr_strPassword(2)) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight1(2), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight2(2), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight3(2), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight4(2), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight5(2), "AccessRight")
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & "N'" & arr_cbPersonCardType(2) & "',"
            strSQL = strSQL & "N'" & arr_deEnrollmentDate(2) & "',"
            strSQL = strSQL & "N'" & arr_deExpirationDate(2) & "',"
            strSQL = strSQL & "N'" & arr_cePersonCredit(2) & "',"
            strSQL = strSQL & "N'" & sqlValue(arr_tbPersonCredit(2)) & "',"
            strSQL = strSQL & "N'" & arr_cePersonCardMode(2) & "',"
            strSQL = strSQL & "N'" & arr_cbPersonCardMode(2) & "',"
            strSQL = strSQL & "N'" & IIf(arr_ceAccessCardEnable(2) = "0", "1", "0") & "',"
            strSQL = strSQL & "N'" & arr_ceOutputGroup(2) & "',"
            strSQL = strSQL & "N'" & sqlValue(arr_cbPersonOutputGroup(2)) & "',"
            strSQL = strSQL & "N'" & strPersonAccessLevel & "',"
            strSQL = strSQL & "N'" & strPersonAccessModeLevel & "',"
            strSQL = strSQL & "N'" & strPersonAccessPINLevel & "',"
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "N'0',"
            strSQL = strSQL & "N'" & strPersonAntipassbackLevel & "',"
            strSQL = strSQL & "N'" & strPersonAntipassbackModeLevel & "',"
            strSQL = strSQL & "N'" & strPersonArmDisarmLevel & "',"
            strSQL = strSQL & "N'" & strPersonVisitorLevel & "',"
            strSQL = strSQL & "N'" & sqlValue(strPersonMemo) & "',"
            strSQL = strSQL & "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & "N'" & CyteTecon.Common.gLocalIP & "',"
            strSQL = strSQL & "N'" & 0 & "',"
            strSQL = strSQL & "N'" & arr_ceEnrollmentDate(2) & "',"
            strSQL = strSQL & "N'" & arr_ceExpirationDate(2) & "')"
        Else
            ' Card 3 update: clears columns 6 to 10 and matches the old ID together with IDIndex
            ' '3'.
            strSQL = "UPDATE Data_Person_Cardholder"
            strSQL = strSQL & " SET PersonID = N'" & sqlValue(strPersonID) & "',"
            strSQL = strSQL & " IDRF = N'" & sqlValue(strIDRF(2)) & "',"
            strSQL = strSQL & " IDRFUSE = N'" & arr_ceAccessCardEnable(2) & "',"
            strSQL = strSQL & " IDPassword = N'" & sqlValue(arr_strPassword(2)) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight1(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID1 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight2(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID2 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight3(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID3 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight4(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID4 = N'" & sqlValue(strAccessRightID) & "',"
            strAccessRightID = CyteTecon.CommonFunctions.getID("", arr_cbAccessRight5(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID5 = N'" & sqlValue(strAccessRightID) & "',"
            strSQL = strSQL & " IDAccessRightID6 = N'',"
            strSQL = strSQL & " IDAccessRightID7 = N'',"
            strSQL = strSQL & " IDAccessRightID8 = N'',"
            strSQL = strSQL & " IDAccessRightID9 = N'',"
            strSQL = strSQL & " IDAccessRightID10 = N'',"
            strSQL = strSQL & " IDType = N'" & arr_cbPersonCardType(2) & "',"
            strSQL = strSQL & " IDValidDateStart = N'" & arr_deEnrollmentDate(2) & "',"
            strSQL = strSQL & " IDValidDateEnd = N'" & arr_deExpirationDate(2) & "',"
            strSQL = strSQL & " IDCreditEnable = N'" & arr_cePersonCredit(2) & "',"
            strSQL = strSQL & " IDCredit = N'" & sqlValue(arr_tbPersonCredit(2)) & "',"
            strSQL = strSQL & " IDModeEnable = N'" & arr_cePersonCardMode(2) & "',"
            strSQL = strSQL & " IDMode = N'" & arr_cbPersonCardMode(2) & "',"
            strSQL = strSQL & " IDStop = N'" & IIf(arr_ceAccessCardEnable(2) = "0", "1", "0") & "',"
            strSQL = strSQL & " IDOutputEnable = N'" & arr_ceOutputGroup(2) & "',"
            strSQL = strSQL & " IDOutputID = N'" & sqlValue(arr_cbPersonOutputGroup(2)) & "',"
            strSQL = strSQL & " IDAccessLevel = N'" & strPersonAccessLevel & "',"
            strSQL = strSQL & " IDAccessModeLevel = N'" & strPersonAccessModeLevel & "',"
            strSQL = strSQL & " IDAccessPINLevel = N'" & strPersonAccessPINLevel & "',"
            strSQL = strSQL & " IDAntipassbackLevel = N'" & strPersonAntipassbackLevel & "',"
            strSQL = strSQL & " IDAntipassbackModeLevel = N'" & strPersonAntipassbackModeLevel & "',"
            strSQL = strSQL & " IDArmDisarmLevel = N'" & strPersonArmDisarmLevel & "',"
            strSQL = strSQL & " IDVisitorLevel = N'" & strPersonVisitorLevel & "',"
            strSQL = strSQL & " IDMemo = N'" & sqlValue(strPersonMemo) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & " LastUpdateIP = N'" & CyteTecon.Common.gLocalIP & "',"
            strSQL = strSQL & " IndiAccessRightUse = N'" & 0 & "',"
            strSQL = strSQL & " IDValidDateStartEnable = N'" & arr_ceEnrollmentDate(2) & "',"
            strSQL = strSQL & " IDValidDateEndEnable = N'" & arr_ceExpirationDate(2) & "'"
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & sqlValue(strGlobalPersonID) & "'"
            strSQL = strSQL & " AND IDIndex ="
            strSQL = strSQL & "N'" & "3" & "'"
        End If
        ' Last database statement before the photo. All three card rows now carry the new ID.
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' strGlobalPersonID still holds the old ID up to this point, and every UPDATE above
        ' filters on it, which is what lets a renamed person ID carry over to the existing rows.
        ' Move this assignment above any of those statements and they will match nothing after a
        ' rename.
        strGlobalPersonID = strPersonID

        ' Writes the picture box's image under the new ID. By now the Data_Person row exists under
        ' that ID, through the INSERT or the renaming UPDATE.
        SaveImageToDB(strPersonID, pbPersonPhotoNew)
        strGlobalPersonID = strPersonID

        ' From here on the form is treated as an existing person, so the next save takes the
        ' UPDATE paths and the duplicate checks for existing records.
        bPersonNew = False

        ' Set before logging, so the log calls that follow do not change the return value.
        result = True

        ' save log
        logDetailPre = strPersonID & " - " & strPersonFullName & " - " & strPersonCompany & " - " & _
                    strPersonDepartment & " - " & strPersonTitle & " - " & strPersonRegistrationDate

        ' A log entry is written only for cards with the enable box ticked, so a person with no
        ' enabled card gets no log line. The log uses the raw control text, not the yyyyMMdd
        ' values stored above.
        If arr_ceAccessCardEnable(0) = "1" Then
            ' The entry joins the card number, the five access-right captions, the type caption,
            ' the enrollment checkbox and the start date text with " - ", then adds " ~ " and the
            ' end date text. The Boolean Checked value becomes "True" or "False" in the text.
            logDetailPost = tbPersonCardNo1New.Text & " - " & _
                        cbAccessRight11New.Text & " - " & cbAccessRight12New.Text & " - " & cbAccessRight13New.Text & " - " & _
                        cbAccessRight14New.Text & " - " & cbAccessRight15New.Text & " - " & _
                        cbPersonCardType1New.Text & " - " & _
                        ceEnrollmentDate1New.Checked & " - " & deEnrollmentDate1New.Text & " ~ " & deExpirationDate1New.Text

            ' Arguments: the current login ID, the new person ID, the action "Save", the save
            ' button's caption and the two detail strings. Up to three entries per save share the
            ' same logDetailPre.
            CyteTecon.LogManagement.SaveUserManagementLog(CyteTecon.Common.gLoginID, strPersonID, "Save", btPersonSaveNew.Text, logDetailPre, logDetailPost)
        End If

        ' Card 2 entry, built like card 1's from the slot 2 controls.
        If arr_ceAccessCardEnable(1) = "1" Then
            logDetailPost = tbPersonCardNo2New.Text & " - " & _
                        cbAccessRight21New.Text & " - " & cbAccessRight22New.Text & " - " & cbAccessRight23New.Text & " - " & _
                        cbAccessRight24New.Text & " - " & cbAccessRight25New.Text & " - " & _
                        cbPersonCardType2New.Text & " - " & _
                        ceEnrollmentDate2New.Checked & " - " & deEnrollmentDate2New.Text & " ~ " & deExpirationDate2New.Text

            CyteTecon.LogManagement.SaveUserManagementLog(CyteTecon.Common.gLoginID, strPersonID, "Save", btPersonSave.Text, logDetailPre, logDetailPost)
        End If

        ' Card 3 entry, built the same way from the slot 3 controls.
        If arr_ceAccessCardEnable(2) = "1" Then
            logDetailPost = tbPersonCardNo3New.Text & " - " & _
                        cbAccessRight31New.Text & " - " & cbAccessRight32New.Text & " - " & cbAccessRight33New.Text & " - " & _
                        cbAccessRight34New.Text & " - " & cbAccessRight35New.Text & " - " & _
                        cbPersonCardType3New.Text & " - " & _
                        ceEnrollmentDate3New.Checked & " - " & deEnrollmentDate3New.Text & " ~ " & deExpirationDate3New.Text

            CyteTecon.LogManagement.SaveUserManagementLog(CyteTecon.Common.gLoginID, strPersonID, "Save", btPersonSave.Text, logDetailPre, logDetailPost)
        End If

        ' Reaching this line means validation and every duplicate check passed and every write
        ' statement was issued, so result is True.
        Return result

    End Function

End Class
