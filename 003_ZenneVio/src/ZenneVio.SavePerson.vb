Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports ZENMELIN.PLC.SFC3KL
Imports ZENMELIN.PLC.IRISL

Imports Suprema
Imports UNIONCOMM.SDK.UCBioBSP.Import
Imports System.Net.IPAddress
Imports CyteTecon.CommonFunctions
Imports CyteTecon.Common
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.LogManagement


Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Save Person"

    ''' <summary>
    ''' Saves the person shown in the form together with card slots 1 to 3. A new person gets one
    ''' Data_Person row and three Data_Person_Cardholder rows with IDIndex 1, 2 and 3. An edit
    ''' updates those rows by the ID they had before this save. It returns True only after every
    ''' statement has run.
    ''' </summary>
    Private Function SavePersonData() As Boolean
        '26/3/2558

        Dim bResult As Boolean
        ' bResult is set to True only after every statement and SaveImageToDB have returned. The
        ' log entries written after that point do not change it.
        bResult = False

        ' Exit Function returns bResult's default, False, which callers read as "not saved".
        If ValidCheckPerson() = False Then Exit Function

        ' The three stored card numbers are read before anything is written. The replaced-card
        ' checks and the iris UPDATE compare against these values, so moving this read after the
        ' Data_Person_Cardholder updates would make every card look unchanged. An edit looks the
        ' cards up under the ID they are stored under (strGlobalPersonID), even when the form's ID
        ' was changed; a new person under the ID typed in the form. No row yields "".
        Dim strStoredPersonID As String = If(bPersonNew = True, Trim(tbPersonID.Text), strGlobalPersonID)
        ' The three lookups differ only in IDIndex, which is compared as the text '1', '2' and
        ' '3'. m_CardHolderCard1 to 3 are not declared in this method, so the values read here
        ' stay in them after it returns, until the next save reads them again.
        m_CardHolderCard1 = getFieldValueWhere("IDRF", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlText(strStoredPersonID) & "' AND IDIndex = '1'")
        ' This is slot 2's stored card. Only the reader unregister step for slot 2, further down,
        ' uses it.
        m_CardHolderCard2 = getFieldValueWhere("IDRF", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlText(strStoredPersonID) & "' AND IDIndex = '2'")
        ' This is slot 3's stored card. Like slot 2, it is used only by the reader unregister step
        ' for its own slot.
        m_CardHolderCard3 = getFieldValueWhere("IDRF", "Data_Person_Cardholder", "PersonID = N'" & EscapeSqlText(strStoredPersonID) & "' AND IDIndex = '3'")

        ' These variables are copied from the editors before any check runs. The duplicate checks
        ' and every SQL text work on this one snapshot of the form. Only the log lines at the end
        ' read the controls again.
        Dim strPersonID As String
        Dim strPersonFullName As String
        Dim strCompany As String
        Dim strDepartment As String
        Dim strTitle As String

        Dim strPersonEmail As String
        Dim strPersonTel1 As String
        Dim strPersonTel2 As String
        Dim strPersonTel3 As String

        Dim strPersonCarNo As String
        Dim strPersonNationality As String
        Dim strPersonSocialNo As String
        Dim strPersonETC As String
        Dim strPersonRegistrationDate As String
        Dim strPersonMemo As String

        Dim strTempViewValue As String
        ' The per-card arrays have upper bound 2. Index 0, 1 and 2 hold the values of card tabs 1,
        ' 2 and 3, and each Data_Person_Cardholder row takes its columns from a single index of
        ' these arrays.
        Dim strTempRFUse1(2) As String
        Dim strTempRFUse2(2) As String
        Dim strTempRFUse3(2) As String
        Dim strTempRFUse4(3) As String
        ' strTempCardType, strTempCardMode and the level strings hold combo indexes turned into
        ' text. strTempRFUse2 to 4 hold combo display text, which getID turns into IDs later.
        Dim strTempCardType(2) As String
        Dim strTempIDPassword(2) As String
        Dim strTempEnrollmentDateEnable(2) As String
        Dim strTempEnrollmentDate(2) As String
        Dim strTempExpirationDateEnable(2) As String
        Dim strTempExpirationDate(2) As String
        Dim strTempCredit(2) As String
        Dim strTempCreditEnable(2) As String
        Dim strTempCard(2) As String
        Dim strAccessLevel As String
        Dim strTempCardMode(2) As String
        Dim strTempCardModeEnable(2) As String
        Dim strAntipassbackLevel As String
        Dim strArmDisarmLevel As String
        Dim strTempOutputGroupEnable(2) As String
        Dim strTempOutputGroup(2) As String
        Dim strVisitorLevel As String
        Dim strViewText As String
        Dim strViewText1 As String
        Dim strTempIndiAccessRightUse(2) As String

        ' strTempViewValue is reused for every access right ID that getID returns while the card
        ' statements are built. Its value is replaced before each use.
        strTempViewValue = ""


        ' strPersonID is the ID to store. On an edit it may differ from strGlobalPersonID, the ID
        ' the rows are stored under, and the UPDATE statements need both: the first in SET and the
        ' second in WHERE.
        strPersonID = Trim(tbPersonID.Text)
        strPersonFullName = Trim(tbPersonName.Text)
        strCompany = Trim(cbPersonCompany.Text)
        strDepartment = Trim(cbPersonDepartment.Text)
        strTitle = Trim(cbPersonTitle.Text)

        strPersonEmail = Trim(tbPersonEmail.Text)
        strPersonTel1 = Trim(tbPersonTel1.Text)
        strPersonTel2 = Trim(tbPersonTel2.Text)
        strPersonTel3 = Trim(tbPersonTel3.Text)

        strPersonCarNo = Trim(tbPersonPlateNo.Text)
        strPersonNationality = Trim(tbPersonNationality.Text)
        strPersonSocialNo = Trim(tbPersonSocialNo.Text)
        strPersonETC = Trim(tbPersonETC.Text)
        ' If the editor is empty, the registration date stays "" and is saved and logged as "".
        strPersonRegistrationDate = Me.deRegistrationDate.Text
        ' CDate parses with the current culture's date settings. Text it cannot read throws here,
        ' before any device call or statement has run, so nothing has been changed yet.
        If Me.deRegistrationDate.Text <> "" Then
            Dim tempDay As Date
            tempDay = CDate(Me.deRegistrationDate.Text)
            ' The same yyyyMMdd form is used for the enrollment and expiration dates below.
            strPersonRegistrationDate = tempDay.Year & Format(tempDay.Month, "00") & Format(tempDay.Day, "00")
        End If
        strPersonMemo = Trim(tbPersonMemo.Text)


        ' Slot 0 is filled from the controls of card tab 1. The blocks for slots 1 and 2 repeat
        ' the same steps with the controls numbered 2 and 3, so a change to one slot's mapping has
        ' to be made in all three.
        strTempRFUse1(0) = IIf(ceAccessCardEnable1.Checked = True, "1", "0")
        ' The card number is trimmed, so a number made only of spaces counts as empty. The
        ' duplicate checks and the unregister steps treat an empty number as no card.
        strTempCard(0) = Trim(tbPersonCardNo1.Text)
        strTempIDPassword(0) = Trim(tbPersonPassword1.Text)
        ' The three access right combos keep their display text here. getID turns each one into an
        ' ID only when the card statement is built.
        strTempRFUse2(0) = Trim(cbAccessRight11.Text)
        strTempRFUse3(0) = Trim(cbAccessRight12.Text)
        strTempRFUse4(0) = Trim(cbAccessRight13.Text)
        ' SelectedIndex is an Integer, and Trim turns it into text. With nothing selected it
        ' becomes "-1".
        strTempCardType(0) = Trim(cbPersonCardType1.SelectedIndex)
        ' Checkbox states become the text "1" or "0", which is the form every enable column of the
        ' card rows receives.
        strTempEnrollmentDateEnable(0) = IIf(ceEnrollmentDate1.Checked = True, "1", "0")
        ' IIf evaluates both of its arguments, so the editor text is read even when the box is
        ' unchecked, and only the chosen value is kept. With the box checked and text present, the
        ' raw text chosen here is replaced by the If block below.
        strTempEnrollmentDate(0) = IIf(ceEnrollmentDate1.Checked = True, Trim(deEnrollmentDate1.Text), "20000101")
        ' A date in the editor always overrides the value chosen above, even when the checkbox is
        ' unchecked. "20000101" survives only when the editor is empty. A checked box with an
        ' empty editor leaves "" in the column. CDate throws on text it cannot parse as a date.
        If Me.deEnrollmentDate1.Text <> "" Then
            Dim tempDay As Date
            tempDay = CDate(Me.deEnrollmentDate1.Text)
            ' yyyyMMdd is built by hand: the year, then month and day padded to two digits. For
            ' example, month 3 and day 5 become "03" and "05".
            strTempEnrollmentDate(0) = tempDay.Year & Format(tempDay.Month, "00") & Format(tempDay.Day, "00")
        End If

        strTempExpirationDateEnable(0) = IIf(ceExpirationDate1.Checked = True, "1", "0")
        ' The same override applies here: editor text replaces "20351231" whenever it is present,
        ' whatever the checkbox says.
        strTempExpirationDate(0) = IIf(ceExpirationDate1.Checked = True, Trim(deExpirationDate1.Text), "20351231")
        ' As for enrollment, the yyyyMMdd value built from CDate replaces the checkbox choice.
        ' Text that CDate cannot read throws before anything is written.
        If Me.deExpirationDate1.Text <> "" Then
            Dim tempDay As Date
            tempDay = CDate(Me.deExpirationDate1.Text)
            strTempExpirationDate(0) = tempDay.Year & Format(tempDay.Month, "00") & Format(tempDay.Day, "00")
        End If
        ' The credit flag is stored separately from the credit amount, so an unchecked box still
        ' keeps whatever amount is typed.
        strTempCreditEnable(0) = IIf(cePersonCredit1.Checked = True, "1", "0")
        ' The credit text is stored as typed, without Trim.
        strTempCredit(0) = tbPersonCredit1.Text
        ' The card mode flag and the mode index are stored independently. Unchecking the box does
        ' not clear the index.
        strTempCardModeEnable(0) = IIf(cePersonCardMode1.Checked = True, "1", "0")
        ' The card mode index is assigned without Trim. With nothing selected it is stored as
        ' "-1".
        strTempCardMode(0) = cbPersonCardMode1.SelectedIndex

        ' The output group flag is saved beside the looked-up code. The lookup below runs whether
        ' or not the box is checked.
        strTempOutputGroupEnable(0) = IIf(cePersonOutputGroup1.Checked = True, "1", "0")
        ' The output group name is resolved to its code through System_Device_Output_Group_Code.
        strTempOutputGroup(0) = getFieldValue("OutputGroupCode", "System_Device_Output_Group_Code", "OutputGroupName", cbPersonOutputGroup1.Text)
        ' Only index 0 maps to "0". Any other index, including no selection, stores "1".
        strTempIndiAccessRightUse(0) = IIf(rgAccessRightType1.SelectedIndex = 0, "0", "1")


        ' Slot 1 takes card tab 2. Every conversion matches slot 0, including the date overrides
        ' and "-1" for an empty selection.
        strTempRFUse1(1) = IIf(ceAccessCardEnable2.Checked = True, "1", "0")
        strTempCard(1) = Trim(tbPersonCardNo2.Text)
        strTempIDPassword(1) = Trim(tbPersonPassword2.Text)
        strTempRFUse2(1) = Trim(cbAccessRight21.Text)
        strTempRFUse3(1) = Trim(cbAccessRight22.Text)
        strTempRFUse4(1) = Trim(cbAccessRight23.Text)
        strTempCardType(1) = Trim(cbPersonCardType2.SelectedIndex)
        strTempEnrollmentDateEnable(1) = IIf(ceEnrollmentDate2.Checked = True, "1", "0")
        strTempEnrollmentDate(1) = IIf(ceEnrollmentDate2.Checked = True, Trim(deEnrollmentDate2.Text), "20000101")
        If Me.deEnrollmentDate2.Text <> "" Then
            Dim tempDay As Date
            tempDay = CDate(Me.deEnrollmentDate2.Text)
            strTempEnrollmentDate(1) = tempDay.Year & Format(tempDay.Month, "00") & Format(tempDay.Day, "00")
        End If
        strTempExpirationDateEnable(1) = IIf(ceExpirationDate2.Checked = True, "1", "0")
        strTempExpirationDate(1) = IIf(ceExpirationDate2.Checked = True, Trim(deExpirationDate2.Text), "20351231")
        If Me.deExpirationDate2.Text <> "" Then
            Dim tempDay As Date
            tempDay = CDate(Me.deExpirationDate2.Text)
            strTempExpirationDate(1) = tempDay.Year & Format(tempDay.Month, "00") & Format(tempDay.Day, "00")
        End If

        strTempCreditEnable(1) = IIf(cePersonCredit2.Checked = True, "1", "0")
        strTempCredit(1) = tbPersonCredit2.Text
        strTempCardModeEnable(1) = IIf(cePersonCardMode2.Checked = True, "1", "0")
        strTempCardMode(1) = cbPersonCardMode2.SelectedIndex

        strTempOutputGroupEnable(1) = IIf(cePersonOutputGroup2.Checked = True, "1", "0")
        strTempOutputGroup(1) = getFieldValue("OutputGroupCode", "System_Device_Output_Group_Code", "OutputGroupName", cbPersonOutputGroup2.Text)
        strTempIndiAccessRightUse(1) = IIf(rgAccessRightType2.SelectedIndex = 0, "0", "1")


        ' Slot 2 takes card tab 3, with the same conversions as slots 0 and 1.
        strTempRFUse1(2) = IIf(ceAccessCardEnable3.Checked = True, "1", "0")
        strTempCard(2) = Trim(tbPersonCardNo3.Text)
        strTempIDPassword(2) = Trim(tbPersonPassword3.Text)
        strTempRFUse2(2) = Trim(cbAccessRight31.Text)
        strTempRFUse3(2) = Trim(cbAccessRight32.Text)
        strTempRFUse4(2) = Trim(cbAccessRight33.Text)
        strTempCardType(2) = Trim(cbPersonCardType3.SelectedIndex)
        strTempEnrollmentDateEnable(2) = IIf(ceEnrollmentDate3.Checked = True, "1", "0")
        strTempEnrollmentDate(2) = IIf(ceEnrollmentDate3.Checked = True, Trim(deEnrollmentDate3.Text), "20000101")
        If Me.deEnrollmentDate3.Text <> "" Then
            Dim tempDay As Date
            tempDay = CDate(Me.deEnrollmentDate3.Text)
            strTempEnrollmentDate(2) = tempDay.Year & Format(tempDay.Month, "00") & Format(tempDay.Day, "00")
        End If
        strTempExpirationDateEnable(2) = IIf(ceExpirationDate3.Checked = True, "1", "0")
        strTempExpirationDate(2) = IIf(ceExpirationDate3.Checked = True, Trim(deExpirationDate3.Text), "20351231")
        If Me.deExpirationDate3.Text <> "" Then
            Dim tempDay As Date
            tempDay = CDate(Me.deExpirationDate3.Text)
            strTempExpirationDate(2) = tempDay.Year & Format(tempDay.Month, "00") & Format(tempDay.Day, "00")
        End If
        strTempCreditEnable(2) = IIf(cePersonCredit3.Checked = True, "1", "0")
        strTempCredit(2) = tbPersonCredit3.Text
        strTempCardModeEnable(2) = IIf(cePersonCardMode3.Checked = True, "1", "0")
        strTempCardMode(2) = cbPersonCardMode3.SelectedIndex

        strTempOutputGroupEnable(2) = IIf(cePersonOutputGroup3.Checked = True, "1", "0")
        strTempOutputGroup(2) = getFieldValue("OutputGroupCode", "System_Device_Output_Group_Code", "OutputGroupName", cbPersonOutputGroup3.Text)
        strTempIndiAccessRightUse(2) = IIf(rgAccessRightType3.SelectedIndex = 0, "0", "1")


        ' These levels are stored as the combo index, not the displayed text.
        strAccessLevel = Trim(cbPersonAccessLevel.SelectedIndex)
        ' Like the access level, each of these is index text, "-1" when nothing is selected. The
        ' same values go into all three card rows.
        strAntipassbackLevel = Trim(cbPersonAntipassbackLevel.SelectedIndex)
        strArmDisarmLevel = Trim(cbPersonArmDisarmLevel.SelectedIndex)
        strVisitorLevel = Trim(cbPersonVisitorLevel.SelectedIndex)

        ' Each failed check exits with the default False, before any device or database change.
        If bPersonNew = True Then
            ' For a new person the typed ID must not exist yet. The card checks run only when the
            ' ID is free, and each check exits after its message, so at most one message is shown
            ' per save attempt.
            If CheckPersonIDDuplicate(strPersonID) = True Then
                'Person ID Duplicate, entering other Personal ID.
                MsgBox(msg0014, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            Else
                ' And is not short-circuiting, so CheckCardDuplicate is called even for an empty
                ' card number. The empty test only stops that result from blocking the save.
                If CheckCardDuplicate(strTempCard(0)) = True And strTempCard(0) <> "" Then
                    'CardNumber Duplicate
                    MsgBox(tabAccessCard1.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                ' Slots are checked in order. The first duplicate stops the save and names that
                ' slot's tab in the message.
                If CheckCardDuplicate(strTempCard(1)) = True And strTempCard(1) <> "" Then
                    'CardNumber Duplicate
                    MsgBox(tabAccessCard2.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
                If CheckCardDuplicate(strTempCard(2)) = True And strTempCard(2) <> "" Then
                    'CardNumber Duplicate
                    MsgBox(tabAccessCard3.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
            End If
        Else
            ' When the ID is changed, the new ID is also checked for duplicates. The card checks
            ' below run whether or not the ID has changed.
            If strGlobalPersonID <> strPersonID Then
                ' A rename is refused when the new ID is already taken. When the ID is kept, this
                ' check is skipped, because the person's own row would match.
                If CheckPersonIDDuplicate(strPersonID) = True Then
                    'Person ID Duplicate, entering other Personal ID.
                    MsgBox(msg0014, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Function
                End If
            End If
            ' CheckCardHolderID is used as returning the holder's ID, or "" when no one holds the
            ' card. A card held under this person's ID before editing passes, so keeping a card
            ' does not block the save. For example, a card held by "B" while editing "A" gives
            ' "B", which is neither "" nor "A", so the save stops. And does not short-circuit, so
            ' the lookup runs twice even for an empty number.
            If strTempCard(0) <> "" And CheckCardHolderID(strTempCard(0)) <> "" And CheckCardHolderID(strTempCard(0)) <> strGlobalPersonID Then
                '20170113 - Added CheckCardHolderID(strTempCard(0)) <> strGlobalPersonID
                'CardNumber Duplicate
                MsgBox(tabAccessCard1.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
            ' Slot 2 follows the same rule: only a card held by a different ID blocks the save.
            If strTempCard(1) <> "" And CheckCardHolderID(strTempCard(1)) <> "" And CheckCardHolderID(strTempCard(1)) <> strGlobalPersonID Then
                '20170113 - Added CheckCardHolderID(strTempCard(1)) <> strGlobalPersonID

                'CardNumber Duplicate
                MsgBox(tabAccessCard2.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function

            End If
            ' Slot 3 is checked the same way. This is the last check, so after it the method
            ' starts changing devices and the database.
            If strTempCard(2) <> "" And CheckCardHolderID(strTempCard(2)) <> "" And CheckCardHolderID(strTempCard(2)) <> strGlobalPersonID Then
                '20170113 - Added CheckCardHolderID(strTempCard(2)) <> strGlobalPersonID
                'CardNumber Duplicate
                MsgBox(tabAccessCard3.Text & " : " & msg0032, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function

            End If
        End If

        'Iris Part
        'Start Iris

        If bPersonNew = False Then
            ' No value assigned to a is tested, so the save goes on whatever the unregister calls
            ' return. Only an exception stops it.
            Dim a As Boolean
            ' Replacing the first card also removes the person from the TSG, BS and UC fingerprint
            ' systems and the iris system. Cards 2 and 3 are only removed from the readers.
            If m_CardHolderCard1 <> "" And m_CardHolderCard1 <> strTempCard(0) Then
                ' The dialog is created before the device calls, so it is on screen while they
                ' run. The Size argument gives its width and height in pixels.
                Dim tsWait As DevExpress.Utils.WaitDialogForm = New DevExpress.Utils.WaitDialogForm(msg0907, msg0901, New Size(1200, 80))

                ' The wait dialog is disposed in Finally, so it closes even if one of the device
                ' calls throws. The exception still leaves this method before any SQL runs.
                Try

                    ' The old card, not the new one, is removed from the readers, under the ID
                    ' before editing. No statement or call in this method registers the new card
                    ' to a device.
                    UnregisterCardDataFromDevice(strGlobalPersonID, m_CardHolderCard1)

                    a = False

                    ' The fingerprint and iris calls also use strGlobalPersonID, so a person who
                    ' is being renamed is removed under the ID the devices already hold.
                    a = UnregisterUserFromFingerprintTSG(strGlobalPersonID, strPersonFullName)

                    a = False
                    a = UnregisterUserFromFingerprintBS(strGlobalPersonID, strPersonFullName)

                    a = UnregisterUserFromFingerprintUC(strGlobalPersonID, strPersonFullName)


                    a = False
                    ' The iris call receives the old card number with the ID and name, and the
                    ' text "Unreg".
                    a = RegUnregisterUserToIris(strGlobalPersonID, m_CardHolderCard1, strPersonFullName, "Unreg")

                Finally
                    If tsWait IsNot Nothing Then
                        tsWait.Dispose()
                    End If
                End Try

            End If

            ' Slots 2 and 3 only unregister the old card from the readers. Fingerprint and iris
            ' data are not touched for these slots.
            If m_CardHolderCard2 <> "" And m_CardHolderCard2 <> strTempCard(1) Then
                ' A slot emptied in the form also counts as replaced. A stored "A" with an empty
                ' editor gives "A" <> "", so "A" is unregistered. A slot with no stored card is
                ' skipped.
                UnregisterCardDataFromDevice(strGlobalPersonID, m_CardHolderCard2)

            End If
            If m_CardHolderCard3 <> "" And m_CardHolderCard3 <> strTempCard(2) Then
                ' Slot 3 follows the same rule. These two calls run outside the wait dialog and
                ' outside any Try, so an exception from either ends the method before the SQL
                ' runs.
                UnregisterCardDataFromDevice(strGlobalPersonID, m_CardHolderCard3)

            End If
        End If

        ''End Iris

        Dim strSQL As String
        ' strSQL holds one statement at a time. Each statement is rebuilt in full and sent before
        ' the next one is started.
        strSQL = ""
        If bPersonNew = True Then
            ' Values are joined into the text as N'...' literals. Free text goes through
            ' EscapeSqlText, while getID results, flags, indexes and the timestamp are inserted as
            ' they are.
            strSQL = "INSERT INTO Data_Person"
            ' Last and first name both receive the full name. Both the registration and expiration
            ' date columns receive the registration date.
            strSQL = strSQL & " (PersonID, PersonLastName, PersonFirstName, CompanyID, CompanyName, DepartmentID, DepartmentName, " & _
                                        " TitleID, TitleName, " & _
                                        " PersonEmail, PersonOfficeNo, PersonHomeNo,"
            strSQL = strSQL & " PersonMobileNo, PersonPhoto, PersonSocialNo, PersonCarNo, PersonNationality, PersonAddress," & _
                                        " PersonETC, PersonMemo, PersonRegistrationDate, PersonExpirationDate,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonID) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonFullName) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonFullName) & "',"
            ' getID, called with an empty first argument and the display text, turns the company
            ' name into its ID. The same call shape is used for department, title and access
            ' rights.
            strSQL = strSQL & "N'" & getID("", strCompany, "Company") & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strCompany) & "',"
            strSQL = strSQL & "N'" & getID("", strDepartment, "Department") & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strDepartment) & "',"
            strSQL = strSQL & "N'" & getID("", strTitle, "Title") & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTitle) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonEmail) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonTel3) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonTel2) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonTel1) & "',"
            ' The photo column is left NULL here. SaveImageToDB stores the image after all rows
            ' are written.
            strSQL = strSQL & "NULL ,"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonSocialNo) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonCarNo) & "',"
            ' This empty value goes to PersonNationality, and the nationality text goes to
            ' PersonAddress. That is the same mapping the update uses.
            strSQL = strSQL & "N'',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonNationality) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonETC) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonMemo) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonRegistrationDate) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonRegistrationDate) & "',"
            ' The timestamp is local time in yyyy-MM-dd HH:mm:ss form, built separately for each
            ' statement.
            strSQL = strSQL & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            ' gLoginID records who made the change, here and in each card row.
            strSQL = strSQL & "N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & "N'127.0.0.1')"

        Else
            ' Rows are matched on strGlobalPersonID, the ID before editing, so the SET can rename
            ' PersonID. The expiration date is written only on insert and is left unchanged here.
            strSQL = "UPDATE Data_Person"
            ' Setting PersonID in the same UPDATE that matches the old ID renames the person in a
            ' single statement. The card, fingerprint and iris statements below move their rows
            ' the same way.
            strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"
            strSQL = strSQL & " PersonLastName = N'" & EscapeSqlText(strPersonFullName) & "',"
            strSQL = strSQL & " PersonFirstName = N'" & EscapeSqlText(strPersonFullName) & "',"
            strSQL = strSQL & " CompanyID = N'" & getID("", strCompany, "Company") & "',"
            strSQL = strSQL & " CompanyName = N'" & EscapeSqlText(strCompany) & "',"
            strSQL = strSQL & " DepartmentID = N'" & getID("", strDepartment, "Department") & "',"
            strSQL = strSQL & " DepartmentName = N'" & EscapeSqlText(strDepartment) & "',"
            strSQL = strSQL & " TitleID = N'" & getID("", strTitle, "Title") & "',"
            strSQL = strSQL & " TitleName = N'" & EscapeSqlText(strTitle) & "',"
            strSQL = strSQL & " PersonEmail = N'" & EscapeSqlText(strPersonEmail) & "',"
            ' This matches the insert: Tel3 is the office number, Tel2 the home number and Tel1
            ' the mobile number.
            strSQL = strSQL & " PersonOfficeNo = N'" & EscapeSqlText(strPersonTel3) & "',"
            strSQL = strSQL & " PersonHomeNo = N'" & EscapeSqlText(strPersonTel2) & "',"
            strSQL = strSQL & " PersonMobileNo = N'" & EscapeSqlText(strPersonTel1) & "',"
            ' The photo is cleared here and written again by SaveImageToDB after all statements.
            ' That call must stay after this UPDATE, or the image would be left NULL.
            strSQL = strSQL & " PersonPhoto = NULL,"
            strSQL = strSQL & " PersonSocialNo = N'" & EscapeSqlText(strPersonSocialNo) & "',"
            strSQL = strSQL & " PersonCarNo = N'" & EscapeSqlText(strPersonCarNo) & "',"
            ' This matches the insert: PersonNationality is stored as "" and the nationality text
            ' goes to PersonAddress.
            strSQL = strSQL & " PersonNationality = N'',"
            strSQL = strSQL & " PersonAddress = N'" & EscapeSqlText(strPersonNationality) & "',"
            strSQL = strSQL & " PersonETC = N'" & EscapeSqlText(strPersonETC) & "',"
            strSQL = strSQL & " PersonMemo = N'" & EscapeSqlText(strPersonMemo) & "',"
            ' The registration date is either "" or yyyyMMdd text, and it is stored exactly as
            ' built above.
            strSQL = strSQL & " PersonRegistrationDate = N'" & EscapeSqlText(strPersonRegistrationDate) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & " LastUpdateIP = N'192.0.0.1'"
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
        End If

        ' Each statement is sent by its own call. A failure partway leaves the statements already
        ' run in place.
        cmdExcuteNonQuery(strSQL)
        'End of 2012 / 08 / 29

        'UPDATE Data_Person_Cardholder
        strSQL = ""
        If bPersonNew = True Then
            ' Each card row lists its columns in the same order as its VALUES. Adding a column
            ' means adding it to both lists in all three inserts.
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL = strSQL & " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
                                        " IDAccessRightID2, IDAccessRightID3, IDType,"
            strSQL = strSQL & " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable," & _
                                        " IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL = strSQL & " IDAntipassbackEnable, IDAntipassbackMode, " & _
                                        " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel," & _
                                        " IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP, IndiAccessRightUse, IDValidDateStartEnable, IDValidDateEndEnable)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonID) & "',"
            ' The IDIndex text '1' ties this row to card tab 1. The UPDATE statements and the
            ' lookups at the top find the row by this value.
            strSQL = strSQL & "N'" & "1" & "',"
            ' An empty card number is stored as ''. The row is still created, so each new person
            ' gets all three slots.
            strSQL = strSQL & "N'" & EscapeSqlText(strTempCard(0)) & "',"
            strSQL = strSQL & "N'" & strTempRFUse1(0) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempIDPassword(0)) & "',"

            ' Access right names from the combos are turned into IDs through getID before they are
            ' stored.
            strTempViewValue = getID("", strTempRFUse2(0), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse3(0), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse4(0), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            ' strTempCardType(0) is the combo index as text, for example "0" for the first item
            ' and "-1" when nothing is chosen.
            strSQL = strSQL & "N'" & strTempCardType(0) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempEnrollmentDate(0)) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempExpirationDate(0)) & "',"
            strSQL = strSQL & "N'" & strTempCreditEnable(0) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempCredit(0)) & "',"
            strSQL = strSQL & "N'" & strTempCardModeEnable(0) & "',"
            ' strTempCardMode(0) holds the card mode index as text. It is inserted without
            ' EscapeSqlText.
            strSQL = strSQL & "N'" & strTempCardMode(0) & "',"

            ' IDStop is the inverse of the card-enabled flag. An enabled card is stored with
            ' IDStop "0", and a disabled one with "1".
            strSQL = strSQL & "N'" & IIf(strTempRFUse1(0) = "0", "1", "0") & "'" & ","
            strSQL = strSQL & "N'" & strTempOutputGroupEnable(0) & "',"
            ' strTempOutputGroup(0) is the code found for the output group name. It is inserted
            ' without escaping.
            strSQL = strSQL & "N'" & strTempOutputGroup(0) & "',"
            ' The person-wide levels are repeated in each card row, so all three rows of a person
            ' carry the same access, antipassback, arm/disarm and visitor levels.
            strSQL = strSQL & "N'" & strAccessLevel & "',"
            ' These fixed values are written only on insert. The UPDATE branch does not list these
            ' columns, so edits keep whatever is stored.
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & "0" & "',"
            strSQL = strSQL & "N'" & "0" & "',"
            ' By the column list, the fixed values above fill IDAccessModeLevel and
            ' IDAccessPINLevel with "3", and IDAntipassbackEnable and IDAntipassbackMode with "0".
            ' This value fills IDAntipassbackLevel, and the next "3" fills
            ' IDAntipassbackModeLevel.
            strSQL = strSQL & "N'" & strAntipassbackLevel & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & strArmDisarmLevel & "',"
            strSQL = strSQL & "N'" & strVisitorLevel & "',"
            ' The person memo is copied into the IDMemo of each card row, as well as into
            ' Data_Person.PersonMemo.
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonMemo) & "',"
            strSQL = strSQL & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & "N'" & "127.0.0.1" & "',"
            ' The last three values are the per-card flags that the column list places after
            ' LastUpdateIP.
            strSQL = strSQL & "N'" & strTempIndiAccessRightUse(0) & "',"
            strSQL = strSQL & "N'" & strTempEnrollmentDateEnable(0) & "',"
            strSQL = strSQL & "N'" & strTempExpirationDateEnable(0) & "')"

        Else
            ' The UPDATE only changes existing rows. If an edited person lacks the row for this
            ' IDIndex, nothing is written for that slot.
            strSQL = "UPDATE Data_Person_Cardholder"
            ' The card row moves to the new ID here, while its WHERE still uses the old one.
            strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"
            strSQL = strSQL & " IDRF = N'" & EscapeSqlText(strTempCard(0)) & "',"
            strSQL = strSQL & " IDRFUSE = N'" & strTempRFUse1(0) & "',"
            strSQL = strSQL & " IDPassword = N'" & EscapeSqlText(strTempIDPassword(0)) & "',"

            ' getID is called again on update, so the ID comes from the combo text at the moment
            ' of saving.
            strTempViewValue = getID("", strTempRFUse2(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID1 = N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse3(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID2 = N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse4(0), "AccessRight")
            strSQL = strSQL & " IDAccessRightID3 = N'" & strTempViewValue & "',"

            strSQL = strSQL & " IDType = N'" & strTempCardType(0) & "',"
            strSQL = strSQL & " IDValidDateStart = N'" & EscapeSqlText(strTempEnrollmentDate(0)) & "',"
            strSQL = strSQL & " IDValidDateEnd = N'" & EscapeSqlText(strTempExpirationDate(0)) & "',"
            strSQL = strSQL & " IDCreditEnable = N'" & strTempCreditEnable(0) & "',"
            strSQL = strSQL & " IDCredit = N'" & EscapeSqlText(strTempCredit(0)) & "',"
            strSQL = strSQL & " IDModeEnable =N'" & strTempCardModeEnable(0) & "',"
            strSQL = strSQL & " IDMode = N'" & strTempCardMode(0) & "',"

            ' IDStop is rewritten from the enabled flag on every edit, so re-enabling a card in
            ' the form sets its stop flag back to "0".
            strSQL = strSQL & " IDStop = N'" & IIf(strTempRFUse1(0) = "0", "1", "0") & "'" & ","
            strSQL = strSQL & " IDOutputEnable = N'" & strTempOutputGroupEnable(0) & "',"
            strSQL = strSQL & " IDOutputID = N'" & strTempOutputGroup(0) & "',"
            strSQL = strSQL & " IDAccessLevel = N'" & strAccessLevel & "',"
            strSQL = strSQL & " IDAntipassbackLevel = N'" & strAntipassbackLevel & "',"
            strSQL = strSQL & " IDArmDisarmLevel = N'" & strArmDisarmLevel & "',"
            strSQL = strSQL & " IDVisitorLevel = N'" & strVisitorLevel & "',"
            strSQL = strSQL & " IDMemo = N'" & EscapeSqlText(strPersonMemo) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & " LastUpdateIP = N'192.0.0.1',"
            strSQL = strSQL & " IndiAccessRightUse = N'" & strTempIndiAccessRightUse(0) & "',"
            strSQL = strSQL & " IDValidDateStartEnable = N'" & strTempEnrollmentDateEnable(0) & "',"
            strSQL = strSQL & " IDValidDateEndEnable = N'" & strTempExpirationDateEnable(0) & "'"
            ' Both conditions are needed: the old ID picks the person and IDIndex '1' picks the
            ' slot, so each of the three card updates touches only its own slot's row.
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
            strSQL = strSQL & " AND IDIndex ="
            strSQL = strSQL & "N'" & "1" & "'"

        End If

        ' Slot 1 is saved before the fingerprint and iris tables. Those tables copy slot 1's card
        ' number and, for BS and UC, its password.
        cmdExcuteNonQuery(strSQL)
        'UPDATE Cardholder in Fingerpint Template
        strSQL = "UPDATE Data_Person_Fingerprint_TSG"
        strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"
        strSQL = strSQL & " IDRF = N'" & EscapeSqlText(strTempCard(0)) & "'"
        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
        strSQL = strSQL & " AND IDIndex ="
        strSQL = strSQL & "N'" & "1" & "'"
        cmdExcuteNonQuery(strSQL)


        'UPDATE Cardholder in Fingerpint Template
        strSQL = "UPDATE Data_Person_Fingerprint_BS"
        strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"

        strSQL = strSQL & " IDRF = N'" & EscapeSqlText(strTempCard(0)) & "',"
        strSQL = strSQL & " Password = N'" & EscapeSqlText(strTempIDPassword(0)) & "'"
        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
        cmdExcuteNonQuery(strSQL)

        ' The UC table is handled like the BS table: all rows under the old ID get the new ID,
        ' card 1's number and card 1's password.
        strSQL = "UPDATE Data_Person_Fingerprint_UC"
        strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"

        strSQL = strSQL & " IDRF = N'" & EscapeSqlText(strTempCard(0)) & "',"
        strSQL = strSQL & " Password = N'" & EscapeSqlText(strTempIDPassword(0)) & "'"
        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
        cmdExcuteNonQuery(strSQL)


        'Update Iris
        strSQL = "UPDATE Data_Person_Iris"
        strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"

        strSQL = strSQL & " IDRF = N'" & EscapeSqlText(strTempCard(0)) & "'"

        strSQL = strSQL & " WHERE PersonID ="
        strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
        strSQL = strSQL & " AND IDRF ="
        strSQL = strSQL & "N'" & EscapeSqlText(m_CardHolderCard1) & "'"
        cmdExcuteNonQuery(strSQL)
        'End of Update Iris - 2012/11/23

        '------------------------------------------------------------------------------------
        strSQL = ""
        If bPersonNew = True Then
            ' The slot 2 row is built with the same columns as slot 1. Only IDIndex and the array
            ' index 1 differ.
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL = strSQL & " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
                                        " IDAccessRightID2, IDAccessRightID3, IDType,"
            strSQL = strSQL & " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable," & _
                                        " IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL = strSQL & " IDAntipassbackEnable, IDAntipassbackMode, " & _
                                        " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel," & _
                                        " IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP, IndiAccessRightUse, IDValidDateStartEnable, IDValidDateEndEnable)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonID) & "',"
            ' IDIndex '2' marks the row for card tab 2.
            strSQL = strSQL & "N'" & "2" & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempCard(1)) & "',"
            strSQL = strSQL & "N'" & strTempRFUse1(1) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempIDPassword(1)) & "',"

            strTempViewValue = getID("", strTempRFUse2(1), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse3(1), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse4(1), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strSQL = strSQL & "N'" & strTempCardType(1) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempEnrollmentDate(1)) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempExpirationDate(1)) & "',"
            strSQL = strSQL & "N'" & strTempCreditEnable(1) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempCredit(1)) & "',"
            strSQL = strSQL & "N'" & strTempCardModeEnable(1) & "',"
            strSQL = strSQL & "N'" & strTempCardMode(1) & "',"

            ' IDStop for slot 2 comes from slot 2's own enabled flag, not from card 1's.
            strSQL = strSQL & "N'" & IIf(strTempRFUse1(1) = "0", "1", "0") & "'" & ","
            strSQL = strSQL & "N'" & strTempOutputGroupEnable(1) & "',"

            strSQL = strSQL & "N'" & strTempOutputGroup(1) & "',"
            strSQL = strSQL & "N'" & strAccessLevel & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & "0" & "',"
            strSQL = strSQL & "N'" & "0" & "',"
            strSQL = strSQL & "N'" & strAntipassbackLevel & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & strArmDisarmLevel & "',"
            strSQL = strSQL & "N'" & strVisitorLevel & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonMemo) & "',"
            strSQL = strSQL & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & "N'" & "127.0.0.1" & "',"
            strSQL = strSQL & "N'" & strTempIndiAccessRightUse(1) & "',"
            strSQL = strSQL & "N'" & strTempEnrollmentDateEnable(1) & "',"
            strSQL = strSQL & "N'" & strTempExpirationDateEnable(1) & "')"


        Else
            ' Slot 2's update sets the same columns as slot 1's. It differs only in array index 1
            ' and in the IDIndex in the WHERE.
            strSQL = "UPDATE Data_Person_Cardholder"
            strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"
            strSQL = strSQL & " IDRF = N'" & EscapeSqlText(strTempCard(1)) & "',"
            strSQL = strSQL & " IDRFUSE = N'" & strTempRFUse1(1) & "',"
            strSQL = strSQL & " IDPassword = N'" & EscapeSqlText(strTempIDPassword(1)) & "',"

            strTempViewValue = getID("", strTempRFUse2(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID1 = N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse3(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID2 = N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse4(1), "AccessRight")
            strSQL = strSQL & " IDAccessRightID3 = N'" & strTempViewValue & "',"

            strSQL = strSQL & " IDType = N'" & strTempCardType(1) & "',"
            strSQL = strSQL & " IDValidDateStart = N'" & EscapeSqlText(strTempEnrollmentDate(1)) & "',"
            strSQL = strSQL & " IDValidDateEnd = N'" & EscapeSqlText(strTempExpirationDate(1)) & "',"
            strSQL = strSQL & " IDCreditEnable = N'" & strTempCreditEnable(1) & "',"
            strSQL = strSQL & " IDCredit = N'" & EscapeSqlText(strTempCredit(1)) & "',"
            strSQL = strSQL & " IDModeEnable = N'" & strTempCardModeEnable(1) & "',"
            strSQL = strSQL & " IDMode = N'" & strTempCardMode(1) & "',"
            strSQL = strSQL & " IDStop = N'" & IIf(strTempRFUse1(1) = "0", "1", "0") & "'" & ","
            strSQL = strSQL & " IDOutputEnable = N'" & strTempOutputGroupEnable(1) & "',"

            strSQL = strSQL & " IDOutputID = N'" & strTempOutputGroup(1) & "',"
            strSQL = strSQL & " IDAccessLevel = N'" & strAccessLevel & "',"
            strSQL = strSQL & " IDAntipassbackLevel = N'" & strAntipassbackLevel & "',"
            strSQL = strSQL & " IDArmDisarmLevel = N'" & strArmDisarmLevel & "',"
            strSQL = strSQL & " IDVisitorLevel = N'" & strVisitorLevel & "',"
            strSQL = strSQL & " IDMemo = N'" & EscapeSqlText(strPersonMemo) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & " LastUpdateIP = N'192.0.0.1',"
            strSQL = strSQL & " IndiAccessRightUse = N'" & strTempIndiAccessRightUse(1) & "',"
            strSQL = strSQL & " IDValidDateStartEnable = N'" & strTempEnrollmentDateEnable(1) & "',"
            strSQL = strSQL & " IDValidDateEndEnable = N'" & strTempExpirationDateEnable(1) & "'"
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
            strSQL = strSQL & " AND IDIndex ="
            ' Matching IDIndex '2' keeps this update off the rows of slots 1 and 3.
            strSQL = strSQL & "N'" & "2" & "'"
        End If
        ' Slot 2's statement runs after the fingerprint and iris updates, and those updates take
        ' only card 1's values.
        cmdExcuteNonQuery(strSQL)

        '------------------------------------------------------------------------------------
        strSQL = ""
        If bPersonNew = True Then
            ' Slot 3 repeats the same insert with IDIndex '3' and index 2 of every array.
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL = strSQL & " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
                                        " IDAccessRightID2, IDAccessRightID3, IDType,"
            strSQL = strSQL & " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable," & _
                                        " IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL = strSQL & " IDAntipassbackEnable, IDAntipassbackMode, " & _
                                        " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel," & _
                                        " IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP, IndiAccessRightUse, IDValidDateStartEnable, IDValidDateEndEnable)"
            strSQL = strSQL & " VALUES("
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonID) & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempCard(2)) & "',"
            strSQL = strSQL & "N'" & strTempRFUse1(2) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempIDPassword(2)) & "',"

            strTempViewValue = getID("", strTempRFUse2(2), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse3(2), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse4(2), "AccessRight")
            strSQL = strSQL & "N'" & strTempViewValue & "',"

            strSQL = strSQL & "N'" & strTempCardType(2) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempEnrollmentDate(2)) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempExpirationDate(2)) & "',"
            strSQL = strSQL & "N'" & strTempCreditEnable(2) & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strTempCredit(2)) & "',"
            strSQL = strSQL & "N'" & strTempCardModeEnable(2) & "',"
            strSQL = strSQL & "N'" & strTempCardMode(2) & "',"

            ' IDStop for slot 3 comes from slot 3's own enabled flag.
            strSQL = strSQL & "N'" & IIf(strTempRFUse1(2) = "0", "1", "0") & "'" & ","
            strSQL = strSQL & "N'" & strTempOutputGroupEnable(2) & "',"

            strSQL = strSQL & "N'" & strTempOutputGroup(2) & "',"
            strSQL = strSQL & "N'" & strAccessLevel & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & "0" & "',"
            strSQL = strSQL & "N'" & "0" & "',"
            strSQL = strSQL & "N'" & strAntipassbackLevel & "',"
            strSQL = strSQL & "N'" & "3" & "',"
            strSQL = strSQL & "N'" & strArmDisarmLevel & "',"
            strSQL = strSQL & "N'" & strVisitorLevel & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(strPersonMemo) & "',"
            strSQL = strSQL & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & "N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & "N'" & "127.0.0.1" & "',"
            strSQL = strSQL & "N'" & strTempIndiAccessRightUse(2) & "',"
            strSQL = strSQL & "N'" & strTempEnrollmentDateEnable(2) & "',"
            strSQL = strSQL & "N'" & strTempExpirationDateEnable(2) & "')"


        Else
            ' Slot 3's update is matched on the old ID and IDIndex '3', with the same columns as
            ' the other two slots.
            strSQL = "UPDATE Data_Person_Cardholder"
            strSQL = strSQL & " SET PersonID = N'" & EscapeSqlText(strPersonID) & "',"
            strSQL = strSQL & " IDRF = N'" & EscapeSqlText(strTempCard(2)) & "',"
            strSQL = strSQL & " IDRFUSE = N'" & strTempRFUse1(2) & "',"
            strSQL = strSQL & " IDPassword = N'" & EscapeSqlText(strTempIDPassword(2)) & "',"

            strTempViewValue = getID("", strTempRFUse2(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID1 = N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse3(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID2 = N'" & strTempViewValue & "',"

            strTempViewValue = getID("", strTempRFUse4(2), "AccessRight")
            strSQL = strSQL & " IDAccessRightID3 = N'" & strTempViewValue & "',"

            strSQL = strSQL & " IDType = N'" & strTempCardType(2) & "',"
            strSQL = strSQL & " IDValidDateStart = N'" & EscapeSqlText(strTempEnrollmentDate(2)) & "',"
            strSQL = strSQL & " IDValidDateEnd = N'" & EscapeSqlText(strTempExpirationDate(2)) & "',"
            strSQL = strSQL & " IDCreditEnable = N'" & strTempCreditEnable(2) & "',"
            strSQL = strSQL & " IDCredit = N'" & EscapeSqlText(strTempCredit(2)) & "',"
            strSQL = strSQL & " IDModeEnable = N'" & strTempCardModeEnable(2) & "',"
            strSQL = strSQL & " IDMode = N'" & strTempCardMode(2) & "',"
            strSQL = strSQL & " IDStop = N'" & IIf(strTempRFUse1(2) = "0", "1", "0") & "'" & ","
            strSQL = strSQL & " IDOutputEnable = N'" & strTempOutputGroupEnable(2) & "',"

            strSQL = strSQL & " IDOutputID = N'" & strTempOutputGroup(2) & "',"
            strSQL = strSQL & " IDAccessLevel = N'" & strAccessLevel & "',"
            strSQL = strSQL & " IDAntipassbackLevel = N'" & strAntipassbackLevel & "',"
            strSQL = strSQL & " IDArmDisarmLevel = N'" & strArmDisarmLevel & "',"
            strSQL = strSQL & " IDVisitorLevel = N'" & strVisitorLevel & "',"
            strSQL = strSQL & " IDMemo = N'" & EscapeSqlText(strPersonMemo) & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & EscapeSqlText(gLoginID) & "',"
            strSQL = strSQL & " LastUpdateIP = N'192.0.0.1',"
            strSQL = strSQL & " IndiAccessRightUse = N'" & strTempIndiAccessRightUse(2) & "',"
            strSQL = strSQL & " IDValidDateStartEnable = N'" & strTempEnrollmentDateEnable(2) & "',"
            strSQL = strSQL & " IDValidDateEndEnable = N'" & strTempExpirationDateEnable(2) & "'"
            strSQL = strSQL & " WHERE PersonID ="
            strSQL = strSQL & "N'" & EscapeSqlText(strGlobalPersonID) & "'"
            strSQL = strSQL & " AND IDIndex ="
            strSQL = strSQL & "N'" & "3" & "'"
        End If
        ' This is the last statement. Once it returns, the form's ID state is moved to the new ID.
        cmdExcuteNonQuery(strSQL)

        ' strGlobalPersonID must only take the new ID after every statement above has run. Each
        ' UPDATE finds its rows by the old ID held here, so a renamed person's rows are matched by
        ' the ID they were stored under and then moved to the new one.
        strGlobalPersonID = strPersonID
        'SaveImage
        '+ Save Image to Database    

        SaveImageToDB(strPersonID, pbPersonPhoto)

        'displaying of save result
        strGlobalPersonID = strPersonID

        ' After a successful save the form is in edit mode, so the next save takes the UPDATE path
        ' for this ID.
        bPersonNew = False

        ' The log entries below are written after this point and do not change the returned
        ' result.
        bResult = True

        ' The log uses the yyyyMMdd registration date, but each card line uses the raw editor
        ' text.
        strViewText = strPersonID & " - " & strPersonFullName & " - " & strCompany & " - " & strDepartment & " - " & strTitle & " - " & strPersonRegistrationDate
        ' One log entry is written per enabled card. A person with no enabled card is saved
        ' without any log entry.
        If strTempRFUse1(0) = "1" Then
            ' Concatenating ceEnrollmentDate1.Checked turns the Boolean into the text "True" or
            ' "False". This line reads the controls again, so its values are untrimmed and the
            ' combos show their display text.
            strViewText1 = tbPersonCardNo1.Text & " - " & cbAccessRight11.Text & " - " & cbAccessRight12.Text & " - " & cbAccessRight13.Text & " - " & cbPersonCardType1.Text & " - " & ceEnrollmentDate1.Checked & " - " & deEnrollmentDate1.Text & " - " & deExpirationDate1.Text
            ' strViewText is the same for each card. A person with two enabled cards gets two
            ' entries that differ only in the card part.
            SaveUserManagementLog(gLoginID, strPersonID, "Save", btPersonSave.Text, strViewText, strViewText1)
        End If
        If strTempRFUse1(1) = "1" Then
            ' Card 2's line is built from tab 2's controls, with the fields in the same order as
            ' card 1's.
            strViewText1 = tbPersonCardNo2.Text & " - " & cbAccessRight21.Text & " - " & cbAccessRight22.Text & " - " & cbAccessRight23.Text & " - " & cbPersonCardType2.Text & " - " & ceEnrollmentDate2.Checked & " - " & deEnrollmentDate2.Text & " - " & deExpirationDate2.Text
            SaveUserManagementLog(gLoginID, strPersonID, "Save", btPersonSave.Text, strViewText, strViewText1)
        End If
        If strTempRFUse1(2) = "1" Then
            ' Card 3's line follows the same field order, taken from tab 3's controls.
            strViewText1 = tbPersonCardNo3.Text & " - " & cbAccessRight31.Text & " - " & cbAccessRight32.Text & " - " & cbAccessRight33.Text & " - " & cbPersonCardType3.Text & " - " & ceEnrollmentDate3.Checked & " - " & deEnrollmentDate3.Text & " - " & deExpirationDate3.Text
            SaveUserManagementLog(gLoginID, strPersonID, "Save", btPersonSave.Text, strViewText, strViewText1)
        End If
        ' Reaching this line means every statement ran. Each failed check above had already
        ' returned False.
        Return bResult

    End Function

#End Region

End Class
