' Replaces the cardholder form's caption and message texts with values read from an XML file. The
' file is loaded into a DataSet, and every table and row is walked. Each table name selects a
' branch that copies trimmed column values either straight into control captions and grid headers,
' or into form fields that other code reads later. Three parallel card tabs and a second set of
' "New" pages draw on the same columns, so one translated string often labels several controls.
' Layout updates are suspended and the wait cursor is shown for the whole pass, and the fields
' hold the texts of the last call.
Imports System.Windows.Forms

Imports System.Runtime.InteropServices
Imports CyteTecon.CommonFunctions
Imports CyteTecon.CommonConstants
Imports CyteTecon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Public Class ZenneVio
    Inherits XtraForm

    ''' <summary>
    ''' Looks up strLanguageFile in the application's startup folder and copies its texts onto the
    ''' form. Calling it again with another file overwrites every text the new file supplies; a text
    ''' whose table or row is absent keeps its earlier value. Every column named in a matched branch
    ''' must exist, because DataRow's string indexer throws ArgumentException for an unknown column
    ''' name, and such an exception leaves the sub before EndUpdate and the cursor reset run.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strLanguagePath As String = ""
        ' The empty DataSet created here is replaced by the one returned from
        ' XmlHelper.ReadXMLFile below.
        Dim dtsXML As New DataSet
        ' Serves only as the loop variable of the outer For Each; the instance created here is
        ' replaced as soon as the first table is visited.
        Dim dt As New DataTable
        Dim idx As Integer = 0

        ' The file name is joined to the executable's folder with a forward slash. For example, a
        ' startup path of C:\Prog and a file name of lang.xml give C:\Prog/lang.xml, which Windows
        ' file APIs accept as a mixed-separator path. The file name may itself include a
        ' subfolder.
        strLanguagePath = Application.StartupPath + "/" + strLanguageFile
        ' Each table of the returned DataSet is treated as one section of texts, identified by its
        ' TableName and read column by column in the loops below.
        dtsXML = XmlHelper.ReadXMLFile(strLanguagePath)

        ' Set after the file has been read, so the wait cursor covers the copying of texts into
        ' controls and fields and is put back to Default as the last step of the sub.
        Cursor.Current = Cursors.WaitCursor

        ' Caption changes below can resize layout items. Batching them between BeginUpdate and the
        ' EndUpdate near the end lets the layout be recalculated once instead of after each
        ' assignment, so the two calls must stay paired.
        Me.LayoutControlGroup.BeginUpdate()
        '---------------------------------------------------------------------
        '  Item Name 입력
        '---------------------------------------------------------------------
        For Each dt In dtsXML.Tables

            ' Every row of every table is visited. A section is expected to hold one row; if it
            ' holds several, each later row overwrites the texts of the earlier one, so the last
            ' row wins. Tables whose names match none of the branches are passed over without
            ' error.
            For Each dr As DataRow In dt.Rows

                ' CardHolderForm section: captions for the search, cardholder, card,
                ' advanced-option, time schedule, access right and batch pages, plus the grid
                ' caption fields. ToString on a DBNull cell returns an empty string, so an empty
                ' XML value gives a blank caption rather than an error; Trim removes whitespace
                ' the XML may carry around the text.
                If dt.TableName = "CardHolderForm" Then

                    lbCardholderTitle.Text = dr("lbCardholderTitle").ToString.Trim
                    lkExit.Text = dr("lkExit").ToString.Trim
                    lkLogout.Text = dr("lkLogout").ToString.Trim

                    ' Integrated search tab: the tab title, search labels and the search button
                    ' caption.
                    tabIntegratedSearch.Text = dr("tabIntegratedSearch").ToString.Trim
                    lbSearch.Text = dr("lbSearch").ToString.Trim
                    lbSearchType.Text = dr("lbSearchType").ToString.Trim
                    btSearch.Text = dr("btSearch").ToString.Trim
                    lbSearchList.Text = dr("lbSearchList").ToString.Trim

                    ' Main cardholder page: the name and ID labels plus the New, Save and Delete
                    ' buttons, each keyed by the control's own name.
                    tabCardHolderMngt.Text = dr("tabCardHolderMngt").ToString.Trim
                    lbPersonName.Text = dr("lbPersonName").ToString.Trim
                    lbPersonID.Text = dr("lbPersonID").ToString.Trim
                    btPersonNew.Text = dr("btPersonNew").ToString.Trim
                    btPersonSave.Text = dr("btPersonSave").ToString.Trim
                    btPersonDelete.Text = dr("btPersonDelete").ToString.Trim

                    ' Cardholder information tab, split into an official group (company,
                    ' department, title, email) and a private group (phones, plate number, address
                    ' and the remaining personal fields).
                    tabCardHolderInfo.Text = dr("tabCardHolderInfo").ToString.Trim
                    grpCardholderOfficial.Text = dr("grpCardholderOfficial").ToString.Trim
                    lbPersonCompany.Text = dr("lbPersonCompany").ToString.Trim
                    lbPersonDepartment.Text = dr("lbPersonDepartment").ToString.Trim
                    ' lbPersonTitle reads the column lbTitle, not lbPersonTitle. Column names do
                    ' not always mirror control names, so renaming either side means checking the
                    ' other.
                    lbPersonTitle.Text = dr("lbTitle").ToString.Trim
                    lbPersonEmail.Text = dr("lbPersonEmail").ToString.Trim
                    grpCardholderPrivate.Text = dr("grpCardholderPrivate").ToString.Trim
                    lbPersonTel1.Text = dr("lbPersonTel1").ToString.Trim
                    lbPersonTel2.Text = dr("lbPersonTel2").ToString.Trim
                    lbPersonTel3.Text = dr("lbPersonTel3").ToString.Trim
                    lbPersonPlateNo.Text = dr("lbPersonPlateNo").ToString.Trim
                    lbPersonAddress.Text = dr("lbPersonAddress").ToString.Trim
                    lbSocialNo.Text = dr("lbSocialNo").ToString.Trim
                    lbETC.Text = dr("lbETC").ToString.Trim
                    lbRegistrationDate.Text = dr("lbRegistrationDate").ToString.Trim
                    lbPersonMemo.Text = dr("lbPersonMemo").ToString.Trim
                    btUploadPic.Text = dr("btUploadPic").ToString.Trim
                    btClearPic.Text = dr("btClearPic").ToString.Trim

                    ' The three card tabs share one tabAccessCard text and differ only by the
                    ' appended number. A value of Access Card yields Access Card #1 here, and #2
                    ' and #3 in the blocks below. Trim runs before the suffix, so the space before
                    ' # is the only separator.
                    tabAccessCard1.Text = dr("tabAccessCard").ToString.Trim + " #1"
                    ceAccessCardEnable1.Text = dr("ceAccessCardEnable").ToString.Trim
                    grpCardPassword1.Text = dr("grpCardPassword").ToString.Trim
                    lbPersonCardType1.Text = dr("lbPersonCardType").ToString.Trim
                    lbPersonCardID1.Text = dr("lbPersonCardID").ToString.Trim
                    lbPersonPassword1.Text = dr("lbPersonPassword").ToString.Trim
                    grpAccessRight1.Text = dr("grpAccessRight").ToString.Trim
                    lbAccessRightType1.Text = dr("lbAccessRightType").ToString.Trim
                    ' RadioGroup items are addressed by position, so the designer order decides
                    ' which text goes where: item 0 gets rgAccessRightType1 and item 1 gets
                    ' rgAccessRightType2. The group must hold at least two items, or the index
                    ' throws.
                    rgAccessRightType1.Properties.Items(0).Description = dr("rgAccessRightType1").ToString.Trim
                    rgAccessRightType1.Properties.Items(1).Description = dr("rgAccessRightType2").ToString.Trim
                    btIndiAccessRight1.Text = dr("btIndiAccessRight").ToString.Trim '"Individual Access Right"
                    ' One lbAccessRight text labels three access-right slots on this card. With a
                    ' text of Access Right, the labels read Access Right #1, Access Right #2 and
                    ' Access Right #3.
                    lbAccessRight11.Text = dr("lbAccessRight").ToString.Trim + " #1"
                    lbAccessRight12.Text = dr("lbAccessRight").ToString.Trim + " #2"
                    lbAccessRight13.Text = dr("lbAccessRight").ToString.Trim + " #3"
                    lbAccessRightList1.Text = dr("lbAccessRightList").ToString.Trim
                    ' Valid-date, credit, card-mode and output-group groups each take a group
                    ' title and a field label from separate columns.
                    grpValidDate1.Text = dr("grpValidDate").ToString.Trim
                    lbEnrollmentDate1.Text = dr("lbEnrollmentDate").ToString.Trim
                    lbExpirationDate1.Text = dr("lbExpirationDate").ToString.Trim
                    grpCreditFunction1.Text = dr("grpCreditFunction").ToString.Trim
                    lbPersonCredit1.Text = dr("lbPersonCredit").ToString.Trim
                    grpCardMode1.Text = dr("grpCardMode").ToString.Trim
                    lbPersonCardMode1.Text = dr("lbPersonCardMode").ToString.Trim
                    grpOutputGroup1.Text = dr("grpOutputGroup").ToString.Trim
                    lbPersonOutputGroup1.Text = dr("lbPersonOutputGroup").ToString.Trim
                    ' The biometric group and its fingerprint and iris buttons are captioned on
                    ' card 1 only; the card 2 and card 3 blocks set no biometric controls.
                    grpBiometricMngmt1.Text = dr("grpBiometricMngmt1").ToString.Trim '"Biometric Management"
                    btFingerMngmt1.Text = dr("btFingerMngmt1").ToString.Trim
                    btIrisMngmt1.Text = dr("btIrisMngmt1").ToString.Trim

                    ' Card 2 repeats the card 1 assignments from the same columns, changing only
                    ' the control suffix and the tab number. A caption added to one card block has
                    ' to be added to the others to keep the tabs matching.
                    tabAccessCard2.Text = dr("tabAccessCard").ToString.Trim + " #2"
                    ceAccessCardEnable2.Text = dr("ceAccessCardEnable").ToString.Trim
                    grpCardPassword2.Text = dr("grpCardPassword").ToString.Trim
                    lbPersonCardType2.Text = dr("lbPersonCardType").ToString.Trim
                    lbPersonCardID2.Text = dr("lbPersonCardID").ToString.Trim
                    lbPersonPassword2.Text = dr("lbPersonPassword").ToString.Trim
                    grpAccessRight2.Text = dr("grpAccessRight").ToString.Trim
                    lbAccessRightType2.Text = dr("lbAccessRightType").ToString.Trim
                    rgAccessRightType2.Properties.Items(0).Description = dr("rgAccessRightType1").ToString.Trim
                    rgAccessRightType2.Properties.Items(1).Description = dr("rgAccessRightType2").ToString.Trim
                    btIndiAccessRight2.Text = dr("btIndiAccessRight").ToString.Trim '"Individual Access Right"
                    lbAccessRight21.Text = dr("lbAccessRight").ToString.Trim + " #1"
                    lbAccessRight22.Text = dr("lbAccessRight").ToString.Trim + " #2"
                    lbAccessRight23.Text = dr("lbAccessRight").ToString.Trim + " #3"
                    lbAccessRightList2.Text = dr("lbAccessRightList").ToString.Trim
                    grpValidDate2.Text = dr("grpValidDate").ToString.Trim
                    lbEnrollmentDate2.Text = dr("lbEnrollmentDate").ToString.Trim
                    lbExpirationDate2.Text = dr("lbExpirationDate").ToString.Trim
                    grpCreditFunction2.Text = dr("grpCreditFunction").ToString.Trim
                    lbPersonCredit2.Text = dr("lbPersonCredit").ToString.Trim
                    grpCardMode2.Text = dr("grpCardMode").ToString.Trim
                    lbPersonCardMode2.Text = dr("lbPersonCardMode").ToString.Trim
                    grpOutputGroup2.Text = dr("grpOutputGroup").ToString.Trim
                    lbPersonOutputGroup2.Text = dr("lbPersonOutputGroup").ToString.Trim

                    ' Card 3 follows the same pattern as card 2, again without biometric controls.
                    tabAccessCard3.Text = dr("tabAccessCard").ToString.Trim + " #3"
                    ceAccessCardEnable3.Text = dr("ceAccessCardEnable").ToString.Trim
                    grpCardPassword3.Text = dr("grpCardPassword").ToString.Trim
                    lbPersonCardType3.Text = dr("lbPersonCardType").ToString.Trim
                    lbPersonCardID3.Text = dr("lbPersonCardID").ToString.Trim
                    lbPersonPassword3.Text = dr("lbPersonPassword").ToString.Trim
                    grpAccessRight3.Text = dr("grpAccessRight").ToString.Trim
                    lbAccessRightType3.Text = dr("lbAccessRightType").ToString.Trim
                    rgAccessRightType3.Properties.Items(0).Description = dr("rgAccessRightType1").ToString.Trim
                    rgAccessRightType3.Properties.Items(1).Description = dr("rgAccessRightType2").ToString.Trim
                    btIndiAccessRight3.Text = dr("btIndiAccessRight").ToString.Trim '"Individual Access Right"
                    lbAccessRight31.Text = dr("lbAccessRight").ToString.Trim + " #1"
                    lbAccessRight32.Text = dr("lbAccessRight").ToString.Trim + " #2"
                    lbAccessRight33.Text = dr("lbAccessRight").ToString.Trim + " #3"
                    lbAccessRightList3.Text = dr("lbAccessRightList").ToString.Trim
                    grpValidDate3.Text = dr("grpValidDate").ToString.Trim
                    lbEnrollmentDate3.Text = dr("lbEnrollmentDate").ToString.Trim
                    lbExpirationDate3.Text = dr("lbExpirationDate").ToString.Trim
                    grpCreditFunction3.Text = dr("grpCreditFunction").ToString.Trim
                    lbPersonCredit3.Text = dr("lbPersonCredit").ToString.Trim
                    grpCardMode3.Text = dr("grpCardMode").ToString.Trim
                    lbPersonCardMode3.Text = dr("lbPersonCardMode").ToString.Trim
                    grpOutputGroup3.Text = dr("grpOutputGroup").ToString.Trim
                    lbPersonOutputGroup3.Text = dr("lbPersonOutputGroup").ToString.Trim

                    ' Advanced-option tab of the first cardholder page: access, antipassback,
                    ' arm/disarm and visitor level labels.
                    tabAdvancedOption.Text = dr("tabAdvancedOption").ToString.Trim
                    grpAdvancedOption.Text = dr("grpAdvancedOption").ToString.Trim
                    lbPersonAccessLevel.Text = dr("lbPersonAccessLevel").ToString.Trim
                    lbPersonAntipassbackLevel.Text = dr("lbPersonAntipassbackLevel").ToString.Trim
                    lbPersonArmDisarmLevel.Text = dr("lbPersonArmDisarmLevel").ToString.Trim
                    lbPersonVisitorLevel.Text = dr("lbPersonVisitorLevel").ToString.Trim

                    '----------------------------------------------------------------------------
                    tabCardHolderMngtNew.Text = dr("tabCardHolderMngt").ToString.Trim
                    ' The New controls form a second cardholder page filled from the same columns
                    ' as the page above, so a change in the XML relabels both pages together.
                    lbPersonNameNew.Text = dr("lbPersonName").ToString.Trim
                    btPersonNewNew.Text = dr("btPersonNew").ToString.Trim
                    btPersonSaveNew.Text = dr("btPersonSave").ToString.Trim
                    btPersonDeleteNew.Text = dr("btPersonDelete").ToString.Trim
                    lbPersonIDNew.Text = dr("lbPersonID").ToString.Trim

                    tabCardHolderInfoNew.Text = dr("tabCardHolderInfo").ToString.Trim
                    lbPersonCompanyNew.Text = dr("lbPersonCompany").ToString.Trim
                    lbPersonDepartmentNew.Text = dr("lbPersonDepartment").ToString.Trim
                    lbPersonTitleNew.Text = dr("lbTitle").ToString.Trim

                    ' On the New card tabs each card has five access-right slots instead of three,
                    ' so the suffix runs from #1 to #5.
                    tabAccessCard1New.Text = dr("tabAccessCard").ToString.Trim + " #1"
                    ceAccessCardEnable1New.Text = dr("ceAccessCardEnable").ToString.Trim
                    lbPersonCardType1New.Text = dr("lbPersonCardType").ToString.Trim
                    lbPersonCardID1New.Text = dr("lbPersonCardID").ToString.Trim
                    lbPersonPassword1New.Text = dr("lbPersonPassword").ToString.Trim
                    lbAccessRight11New.Text = dr("lbAccessRight").ToString.Trim + " #1"
                    lbAccessRight12New.Text = dr("lbAccessRight").ToString.Trim + " #2"
                    lbAccessRight13New.Text = dr("lbAccessRight").ToString.Trim + " #3"
                    lbAccessRight14New.Text = dr("lbAccessRight").ToString.Trim + " #4"
                    lbAccessRight15New.Text = dr("lbAccessRight").ToString.Trim + " #5"
                    lbEnrollmentDate1New.Text = dr("lbEnrollmentDate").ToString.Trim
                    lbExpirationDate1New.Text = dr("lbExpirationDate").ToString.Trim
                    lbPersonCardMode1New.Text = dr("lbPersonCardMode").ToString.Trim
                    lbPersonOutputGroup1New.Text = dr("lbPersonOutputGroup").ToString.Trim
                    lbPersonCredit1New.Text = dr("lbPersonCredit").ToString.Trim
                    ' As on the first page, only card 1 of the New set captions fingerprint and
                    ' iris buttons.
                    btFingerMngmt1New.Text = dr("btFingerMngmt1").ToString.Trim
                    btIrisMngmt1New.Text = dr("btIrisMngmt1").ToString.Trim

                    tabAccessCard2New.Text = dr("tabAccessCard").ToString.Trim + " #2"
                    ceAccessCardEnable2New.Text = dr("ceAccessCardEnable").ToString.Trim
                    lbPersonCardType2New.Text = dr("lbPersonCardType").ToString.Trim
                    lbPersonCardID2New.Text = dr("lbPersonCardID").ToString.Trim
                    lbPersonPassword2New.Text = dr("lbPersonPassword").ToString.Trim
                    lbAccessRight21New.Text = dr("lbAccessRight").ToString.Trim + " #1"
                    lbAccessRight22New.Text = dr("lbAccessRight").ToString.Trim + " #2"
                    lbAccessRight23New.Text = dr("lbAccessRight").ToString.Trim + " #3"
                    lbAccessRight24New.Text = dr("lbAccessRight").ToString.Trim + " #4"
                    lbAccessRight25New.Text = dr("lbAccessRight").ToString.Trim + " #5"
                    lbEnrollmentDate2New.Text = dr("lbEnrollmentDate").ToString.Trim
                    lbExpirationDate2New.Text = dr("lbExpirationDate").ToString.Trim
                    lbPersonCardMode2New.Text = dr("lbPersonCardMode").ToString.Trim
                    lbPersonOutputGroup2New.Text = dr("lbPersonOutputGroup").ToString.Trim
                    lbPersonCredit2New.Text = dr("lbPersonCredit").ToString.Trim

                    tabAccessCard3New.Text = dr("tabAccessCard").ToString.Trim + " #3"
                    ceAccessCardEnable3New.Text = dr("ceAccessCardEnable").ToString.Trim
                    lbPersonCardType3New.Text = dr("lbPersonCardType").ToString.Trim
                    lbPersonCardID3New.Text = dr("lbPersonCardID").ToString.Trim
                    lbPersonPassword3New.Text = dr("lbPersonPassword").ToString.Trim
                    lbAccessRight31New.Text = dr("lbAccessRight").ToString.Trim + " #1"
                    lbAccessRight32New.Text = dr("lbAccessRight").ToString.Trim + " #2"
                    lbAccessRight33New.Text = dr("lbAccessRight").ToString.Trim + " #3"
                    lbAccessRight34New.Text = dr("lbAccessRight").ToString.Trim + " #4"
                    lbAccessRight35New.Text = dr("lbAccessRight").ToString.Trim + " #5"
                    lbEnrollmentDate3New.Text = dr("lbEnrollmentDate").ToString.Trim
                    lbExpirationDate3New.Text = dr("lbExpirationDate").ToString.Trim
                    lbPersonCardMode3New.Text = dr("lbPersonCardMode").ToString.Trim
                    lbPersonOutputGroup3New.Text = dr("lbPersonOutputGroup").ToString.Trim
                    lbPersonCredit3New.Text = dr("lbPersonCredit").ToString.Trim

                    ' The New advanced-option tab also labels access-mode, access-PIN and
                    ' antipassback-mode levels, whose columns the first page's advanced tab does
                    ' not read.
                    tabAdvancedOptionNew.Text = dr("tabAdvancedOption").ToString.Trim
                    lbPersonAccessLevelNew.Text = dr("lbPersonAccessLevel").ToString.Trim
                    lbPersonAccessModeLevelNew.Text = dr("lbPersonAccessModeLevel").ToString.Trim
                    lbPersonAccessPINLevelNew.Text = dr("lbPersonAccessPINLevel").ToString.Trim
                    lbPersonAntipassbackLevelNew.Text = dr("lbPersonAntipassbackLevel").ToString.Trim
                    lbPersonAntipassbackModeLevelNew.Text = dr("lbPersonAntipassbackModeLevel").ToString.Trim
                    lbPersonArmDisarmLevelNew.Text = dr("lbPersonArmDisarmLevel").ToString.Trim
                    lbPersonVisitorLevelNew.Text = dr("lbPersonVisitorLevel").ToString.Trim

                    ' The New detail tab takes its title from grpCardholderPrivate, the same
                    ' column that titles the private-information group on the first page.
                    tabDetailInfoNew.Text = dr("grpCardholderPrivate").ToString.Trim
                    lbPersonTel1New.Text = dr("lbPersonTel1").ToString.Trim
                    lbPersonTel2New.Text = dr("lbPersonTel2").ToString.Trim
                    lbPersonAddressNew.Text = dr("lbPersonAddress").ToString.Trim
                    lbPersonEmailNew.Text = dr("lbPersonEmail").ToString.Trim
                    lbPersonTel3New.Text = dr("lbPersonTel3").ToString.Trim
                    lbPersonPlateNoNew.Text = dr("lbPersonPlateNo").ToString.Trim
                    lbSocialNoNew.Text = dr("lbSocialNo").ToString.Trim
                    lbRegistrationDateNew.Text = dr("lbRegistrationDate").ToString.Trim
                    lbETCNew.Text = dr("lbETC").ToString.Trim
                    lbPersonMemoNew.Text = dr("lbPersonMemo").ToString.Trim
                    btUploadPicNew.Text = dr("btUploadPic").ToString.Trim
                    btClearPicNew.Text = dr("btClearPic").ToString.Trim

                    '----------------------------------------------------------------------------
                    tabTimescheduleMngt.Text = dr("tabTimescheduleMngt").ToString.Trim
                    ' Time schedule page: the name label, the New, Register and Unregister
                    ' buttons, and the time interval list label.
                    lbTimescheduleName.Text = dr("lbTimescheduleName").ToString.Trim
                    btTimescheduleNew.Text = dr("btTimescheduleNew").ToString.Trim
                    btTimescheduleRegister.Text = dr("btTimescheduleRegister").ToString.Trim
                    btTimescheduleUnregister.Text = dr("btTimescheduleUnregister").ToString.Trim
                    lbTimeIntervalList.Text = dr("lbTimeIntervalList").ToString.Trim

                    ' The holiday list label and three holiday slots all come from the grpHoliday
                    ' column, with the slots numbered #1 to #3 as with access rights.
                    lblHolidayList.Text = dr("grpHoliday").ToString.Trim
                    lblTSHoliday1.Text = dr("grpHoliday").ToString.Trim + " #1"
                    lblTSHoliday2.Text = dr("grpHoliday").ToString.Trim + " #2"
                    lblTSHoliday3.Text = dr("grpHoliday").ToString.Trim + " #3"

                    lbTimescheduleMemo.Text = dr("lbTimescheduleMemo").ToString.Trim

                    '----------------------------------------------------------------------------
                    tabAccessRightMngt.Text = dr("tabAccessRightMngt").ToString.Trim
                    ' Access right controls read columns named with AccessGroup, so the XML keys
                    ' differ from the control names; the first and the New access-right pages both
                    ' depend on these columns.
                    lbAccessRightName.Text = dr("lbAccessGroupName").ToString.Trim
                    btAccessRightNew.Text = dr("btAccessGroupNew").ToString.Trim
                    btAccessRightSave.Text = dr("btAccessGroupSave").ToString.Trim
                    btAccessRightDelete.Text = dr("btAccessGroupDelete").ToString.Trim
                    lbAccessRightDoorTSList.Text = dr("lbAccessGroupDoorTSList").ToString.Trim
                    lbAccessRightList.Text = dr("lbAccessGroupList").ToString.Trim
                    lbAccessRightMemo.Text = dr("lbAccessGroupMemo").ToString.Trim

                    tabAccessRightMngtNew.Text = dr("tabAccessRightMngt").ToString.Trim
                    lbAccessRightNameNew.Text = dr("lbAccessGroupName").ToString.Trim
                    btAccessRightNewNew.Text = dr("btAccessGroupNew").ToString.Trim
                    ' Save and Delete on the New access-right page take the time schedule Register
                    ' and Unregister texts, so they show the same words as btTimescheduleRegister
                    ' and btTimescheduleUnregister.
                    btAccessRightSaveNew.Text = dr("btTimescheduleRegister").ToString.Trim
                    btAccessRightDeleteNew.Text = dr("btTimescheduleUnregister").ToString.Trim
                    lbAccessRightDoorTSListNew.Text = dr("lbAccessGroupDoorTSList").ToString.Trim
                    lbAccessRightListNew.Text = dr("lbAccessGroupList").ToString.Trim
                    lbAccessRightMemoNew.Text = dr("lbAccessGroupMemo").ToString.Trim

                    '----------------------------------------------------------------------------
                    'Batch Process Tabpage - Upload Cardholder (DESIGN FORM)
                    '----------------------------------------------------------------------------
                    tabBatchProcess.Text = dr("tabBatchProcess").ToString.Trim

                    '------------'------------------------------------------------
                    tabBatchUploadCardHolder.Text = dr("tabBatchProcessCardHolder").ToString.Trim
                    ' Batch upload page: a filter group with individual search fields (ID, name,
                    ' card number) and a registration group.
                    grpBatchCHRFilter.Text = dr("grpBatchCHRFilter").ToString.Trim
                    grpBatchCHRIndividual.Text = dr("grpBatchCHRIndividual").ToString.Trim
                    lbBatchCHRID.Text = dr("lbBatchCHRID").ToString.Trim
                    lbBatchCHRName.Text = dr("lbBatchCHRName").ToString.Trim
                    lbBatchCHRCardNo.Text = dr("lbBatchCHRCardNo").ToString.Trim
                    grpBatchCHRRegistration.Text = dr("grpBatchCHRRegistration").ToString.Trim

                    ' Filter fields by company, department, cardholder and access right; the
                    ' access-right label reuses the shared lbAccessRight column without a number
                    ' suffix.
                    grpBatchCHRCardHolder.Text = dr("grpBatchCHRCardHolder").ToString.Trim
                    lbBatchCHRCompany.Text = dr("lbBatchCHRCompany").ToString.Trim
                    lbBatchCHRDepartment.Text = dr("lbBatchCHRDepartment").ToString.Trim
                    lbBatchCHRCardHolder.Text = dr("lbBatchCHRCardHolder").ToString.Trim
                    lbBatchCHRAccessRight.Text = dr("lbAccessRight").ToString.Trim

                    ' Controller group buttons for search, register, unregister and the
                    ' fingerprint and iris batch actions.
                    grpBatchCHRController.Text = dr("grpBatchCHRController").ToString.Trim
                    btBatchCHRSearch.Text = dr("btBatchCHRSearch").ToString.Trim
                    btBatchCHRRegister.Text = dr("btBatchCHRRegister").ToString.Trim
                    btBatchCHRUnregister.Text = dr("btBatchCHRUnregister").ToString.Trim
                    btBatchFingerprint.Text = dr("btBatchFingerprint").ToString.Trim
                    btBatchIris.Text = dr("btBatchIris").ToString.Trim

                    grpBatchCHRCardHolderList.Text = dr("grpBatchCHRCardHolderList").ToString.Trim
                    '-------------------------------------------------------------------

                    'Batch Process Tabpage - Modify Cardholder (DESIGN FORM)
                    '----------------------------------------------------------------------------
                    tabBatchModiCardHolder.Text = dr("tabBatchModiCardHolder").ToString.Trim

                    '------------'------------------------------------------------
                    grpBatchModiCHRFilter.Text = dr("grpBatchModiCHRFilter").ToString.Trim
                    ' Batch modify page: its filter fields use their own BatchModi columns, so
                    ' they can be translated apart from the upload page even though the layouts
                    ' are alike.
                    grpBatchModiCHRIndividual.Text = dr("grpBatchModiCHRIndividual").ToString.Trim
                    lbBatchModiCHRID.Text = dr("lbBatchModiCHRID").ToString.Trim
                    lbBatchModiCHRName.Text = dr("lbBatchModiCHRName").ToString.Trim
                    lbBatchModiCHRCardNo.Text = dr("lbBatchModiCHRCardNo").ToString.Trim
                    grpBatchModiCHRRegistration.Text = dr("grpBatchModiCHRRegistration").ToString.Trim

                    grpBatchModiCHRCardHolder.Text = dr("grpBatchModiCHRCardHolder").ToString.Trim
                    lbBatchModiCHRCompany.Text = dr("lbBatchModiCHRCompany").ToString.Trim
                    lbBatchModiCHRDepartment.Text = dr("lbBatchModiCHRDepartment").ToString.Trim
                    lbBatchModiCHRCardHolder.Text = dr("lbBatchModiCHRCardHolder").ToString.Trim
                    ' As on the upload page, the access-right filter label reuses lbAccessRight.
                    lbBatchModiCHRAccessRight.Text = dr("lbAccessRight").ToString.Trim

                    grpBatchModiCHR.Text = dr("grpBatchModiCHR").ToString.Trim
                    lblBatchModiCompany.Text = dr("lblBatchModiCompany").ToString.Trim
                    lblBatchModiDepartment.Text = dr("lblBatchModiDepartment").ToString.Trim
                    lblBatchModiTitle.Text = dr("lblBatchModiTitle").ToString.Trim
                    ' Five access-right labels for bulk modification are numbered with & instead
                    ' of +; for two strings both operators give the same concatenation.
                    lblBatchModiAccessRight1.Text = dr("lbAccessRight").ToString.Trim & " #1"
                    lblBatchModiAccessRight2.Text = dr("lbAccessRight").ToString.Trim & " #2"
                    lblBatchModiAccessRight3.Text = dr("lbAccessRight").ToString.Trim & " #3"
                    lblBatchModiAccessRight4.Text = dr("lbAccessRight").ToString.Trim & " #4"
                    lblBatchModiAccessRight5.Text = dr("lbAccessRight").ToString.Trim & " #5"
                    lblBatchModiEnrollDate.Text = dr("lblBatchModiEnrollDate").ToString.Trim
                    lblBatchModiExpDate.Text = dr("lblBatchModiExpDate").ToString.Trim

                    ' Search, Apply and Save buttons of the batch modify page.
                    btBatchModiCHRSearch.Text = dr("btBatchModiCHRSearch").ToString.Trim
                    btBatchModiApply.Text = dr("btBatchModiApply").ToString.Trim
                    btBatchModiSave.Text = dr("btBatchModiSave").ToString.Trim

                    ' Title of the batch modify result list group.
                    grpBatchModiCHRCardHolderList.Text = dr("grpBatchModiCHRCardHolderList").ToString.Trim
                    '-------------------------------------------------------------------

                    'Batch Process Tabpage - Import Cardholder (DESIGN FORM)
                    '----------------------------------------------------------------------------
                    tabBatchImportCardHolder.Text = dr("tabBatchImportCardHolder").ToString.Trim

                    '------------'------------------------------------------------
                    grpBatchImportCHRFile.Text = dr("grpBatchImportCHRFile").ToString.Trim
                    ' Import page: file selection and register buttons, plus three lines that
                    ' describe the expected file format.
                    lblBatchImportCHRFile.Text = dr("lblBatchImportCHRFile").ToString.Trim
                    btBatchImportCHRFileOpen.Text = dr("btBatchImportCHRFileOpen").ToString.Trim
                    btBatchImportCHRRegister.Text = dr("btBatchImportCHRRegister").ToString.Trim
                    lblBatchImportCHRFileFormat1.Text = dr("lblBatchImportCHRFileFormat1").ToString.Trim
                    lblBatchImportCHRFileFormat2.Text = dr("lblBatchImportCHRFileFormat2").ToString.Trim
                    lblBatchImportCHRFileFormat3.Text = dr("lblBatchImportCHRFileFormat3").ToString.Trim

                    grpBatchImportCHRImportPhoto.Text = dr("grpBatchImportCHRImportPhoto").ToString.Trim
                    lblBatchImportCHRAccessRight.Text = dr("lblBatchImportCHRAccessRight").ToString.Trim
                    ' The all-access-right checkbox and its Apply button are captioned next to the
                    ' import access-right label.
                    ceBatchImportCHRAccessRightAll.Text = dr("ceBatchImportCHRAccessRightAll").ToString.Trim
                    btBatchImportCHRAccessRightApply.Text = dr("btBatchImportCHRAccessRightApply").ToString.Trim

                    grpBatchImportCHRImportPhoto.Text = dr("grpBatchImportCHRImportPhoto").ToString.Trim
                    ' Photo import controls: a description, file-path and folder labels, a browse
                    ' button and a photo register button.
                    lblBatchImportCHRImportPhotoDesc.Text = dr("lblBatchImportCHRImportPhotoDesc").ToString.Trim
                    lblBatchImportCHRImportPhotoFilePath.Text = dr("lblBatchImportCHRImportPhotoFilePath").ToString.Trim
                    lblBatchImportCHRImportPhotoFolder.Text = dr("lblBatchImportCHRImportPhotoFolder").ToString.Trim
                    btBatchImportCHRBrowseFolder.Text = dr("btBatchImportCHRBrowseFolder").ToString.Trim
                    btBatchImportCHRPhotoRegister.Text = dr("btBatchImportCHRPhotoRegister").ToString.Trim

                    '-------------------------------------------------------------------

                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    'Common Item
                    '--------------------------------------------------------------------------------------------------------------------------------------------
                    grdColWeekDay = dr("grdColWeekDay").ToString.Trim
                    ' These grdCol fields are only stored here, not applied to any grid. Code that
                    ' sets grid captions from them shows the loaded text only if it runs after
                    ' this sub.
                    grdColMonday = dr("grdColMonday").ToString.Trim
                    grdColTuesday = dr("grdColTuesday").ToString.Trim
                    grdColWednesday = dr("grdColWednesday").ToString.Trim
                    grdColThursday = dr("grdColThursday").ToString.Trim
                    grdColFriday = dr("grdColFriday").ToString.Trim
                    grdColSaturday = dr("grdColSaturday").ToString.Trim
                    grdColSunday = dr("grdColSunday").ToString.Trim
                    ' Interval, start and end time captions, followed by door, area, floor and
                    ' time schedule captions.
                    grdColInterval = dr("grdColInterval").ToString.Trim
                    grdColStartTime = dr("grdColStartTime").ToString.Trim
                    grdColEndTime = dr("grdColEndTime").ToString.Trim
                    grdColDoor = dr("grdColDoor").ToString.Trim
                    grdColArea = dr("grdColArea").ToString.Trim
                    grdColFloor = dr("grdColFloor").ToString.Trim
                    grdColTimeschedule = dr("grdColTimeschedule").ToString.Trim

                    ' Access-right grid captions reuse columns from elsewhere in the section: the
                    ' access group name label and several columns ending in N.
                    grdColAccessRight = dr("lbAccessGroupName").ToString.Trim
                    grdColAdvancedEnable = dr("chkAccessGroupAdvancedN").ToString.Trim
                    grdColAccessMode = dr("lblAccessRightAccessModeN").ToString.Trim
                    grdColAccessModeLevel = dr("lblAccessRightAccessModeLevelN").ToString.Trim
                    grdColAccessLevel = dr("lblAccessRightAccessLevelN").ToString.Trim
                    grdColAccessPINLevel = dr("lblAccessRightAccessPINLevelN").ToString.Trim

                    grdColBtIndex = dr("grdColBtIndex").ToString.Trim
                    ' Captions for the batch cardholder grid, placed on gvCardHolderImportList
                    ' just below.
                    grdColBtPersonID = dr("grdColBtPersonID").ToString.Trim
                    grdColBtPersonName = dr("grdColBtPersonName").ToString.Trim
                    grdColBtCompany = dr("grdColBtCompany").ToString.Trim
                    grdColBtDepartment = dr("grdColBtDepartment").ToString.Trim
                    grdColBtTitle = dr("grdColBtTitle").ToString.Trim
                    grdColBtIDRF = dr("grdColBtIDRF").ToString.Trim
                    grdColBtPassword = dr("grdColBtPassword").ToString.Trim
                    grdColBtAccessRight = dr("grdColBtAccessRight").ToString.Trim
                    grdColBtStatus = dr("grdColBtStatus").ToString.Trim
                    ' The expiry-date caption reuses the batch-modify expiry label column; the XML
                    ' has no separate grid column for it.
                    grdColBtExpiryDate = dr("lblBatchModiExpDate").ToString.Trim
                    grdColBtMemo = dr("grdColBtMemo").ToString.Trim

                    ' Captions are applied by column position, so the grid must already hold at
                    ' least twelve columns. The field order above differs from the grid order:
                    ' grdColBtStatus is read before grdColBtExpiryDate, yet Status sits at
                    ' position 11 and ExpiryDate at position 7.
                    With gvCardHolderImportList
                        'Common Item
                        .Columns(0).Caption = grdColBtIndex
                        .Columns(1).Caption = grdColBtPersonID
                        .Columns(2).Caption = grdColBtPersonName
                        .Columns(3).Caption = grdColBtCompany
                        .Columns(4).Caption = grdColBtDepartment
                        .Columns(5).Caption = grdColBtTitle
                        .Columns(6).Caption = grdColBtIDRF
                        .Columns(7).Caption = grdColBtExpiryDate
                        .Columns(8).Caption = grdColBtPassword
                        .Columns(9).Caption = grdColBtAccessRight
                        .Columns(10).Caption = grdColBtMemo
                        .Columns(11).Caption = grdColBtStatus

                        ' Recomputes column widths from the new captions and cell contents, so
                        ' longer translations are not cut off in the headers.
                        .BestFitColumns()
                    End With

                    '--------------------------------------------------------------------------------------------------------------------------------------------

                ElseIf dt.TableName = "CardHolderFormMessage" Then
                    ' Message section: texts are stored in fields for use elsewhere, and nothing
                    ' here displays them. The numbering has gaps (no msg0040, and nothing between
                    ' msg0045 and msg0051), and every listed column is required.
                    msg0001 = dr("msg0001").ToString.Trim
                    msg0002 = dr("msg0002").ToString.Trim
                    msg0003 = dr("msg0003").ToString.Trim
                    msg0004 = dr("msg0004").ToString.Trim
                    msg0005 = dr("msg0005").ToString.Trim
                    msg0006 = dr("msg0006").ToString.Trim
                    msg0007 = dr("msg0007").ToString.Trim
                    msg0008 = dr("msg0008").ToString.Trim
                    msg0009 = dr("msg0009").ToString.Trim
                    msg0010 = dr("msg0010").ToString.Trim
                    msg0011 = dr("msg0011").ToString.Trim
                    msg0012 = dr("msg0012").ToString.Trim
                    msg0013 = dr("msg0013").ToString.Trim
                    msg0014 = dr("msg0014").ToString.Trim
                    msg0015 = dr("msg0015").ToString.Trim
                    msg0016 = dr("msg0016").ToString.Trim
                    msg0017 = dr("msg0017").ToString.Trim
                    msg0018 = dr("msg0018").ToString.Trim
                    msg0019 = dr("msg0019").ToString.Trim
                    msg0020 = dr("msg0020").ToString.Trim
                    msg0021 = dr("msg0021").ToString.Trim
                    msg0022 = dr("msg0022").ToString.Trim
                    msg0023 = dr("msg0023").ToString.Trim
                    msg0024 = dr("msg0024").ToString.Trim
                    msg0025 = dr("msg0025").ToString.Trim
                    msg0026 = dr("msg0026").ToString.Trim
                    msg0027 = dr("msg0027").ToString.Trim
                    msg0028 = dr("msg0028").ToString.Trim
                    msg0029 = dr("msg0029").ToString.Trim
                    msg0030 = dr("msg0030").ToString.Trim
                    msg0031 = dr("msg0031").ToString.Trim
                    msg0032 = dr("msg0032").ToString.Trim
                    msg0033 = dr("msg0033").ToString.Trim
                    msg0034 = dr("msg0034").ToString.Trim
                    msg0035 = dr("msg0035").ToString.Trim
                    msg0036 = dr("msg0036").ToString.Trim
                    msg0037 = dr("msg0037").ToString.Trim
                    msg0038 = dr("msg0038").ToString.Trim
                    msg0039 = dr("msg0039").ToString.Trim
                    msg0041 = dr("msg0041").ToString.Trim
                    msg0042 = dr("msg0042").ToString.Trim
                    msg0043 = dr("msg0043").ToString.Trim
                    msg0044 = dr("msg0044").ToString.Trim
                    msg0045 = dr("msg0045").ToString.Trim
                    ' The number blocks 0100, 0500 and 0920 follow the same rule: one field per
                    ' column of the same name.
                    msg0051 = dr("msg0051").ToString.Trim
                    msg0101 = dr("msg0101").ToString.Trim
                    msg0102 = dr("msg0102").ToString.Trim
                    msg0103 = dr("msg0103").ToString.Trim
                    msg0104 = dr("msg0104").ToString.Trim
                    msg0111 = dr("msg0111").ToString.Trim
                    msg0121 = dr("msg0121").ToString.Trim
                    msg0122 = dr("msg0122").ToString.Trim
                    msg0501 = dr("msg0501").ToString.Trim
                    msg0502 = dr("msg0502").ToString.Trim
                    msg0503 = dr("msg0503").ToString.Trim
                    msg0504 = dr("msg0504").ToString.Trim
                    msg0505 = dr("msg0505").ToString.Trim
                    ' msg0801 and msg0802 are filled from the msg0011 and msg0021 columns, so they
                    ' always carry the same text as msg0011 and msg0021, and the XML needs no
                    ' msg0801 or msg0802 column.
                    msg0801 = dr("msg0011").ToString.Trim
                    msg0802 = dr("msg0021").ToString.Trim
                    msg0921 = dr("msg0921").ToString.Trim
                    msg0922 = dr("msg0922").ToString.Trim
                    msg0923 = dr("msg0923").ToString.Trim
                    msg0924 = dr("msg0924").ToString.Trim
                    msg1622 = dr("msg1622").ToString.Trim

                    ' The 7000 block holds the batch process messages.
                    msg7001 = dr("msg7001").ToString.Trim 'batch message
                    msg7002 = dr("msg7002").ToString.Trim
                    msg7003 = dr("msg7003").ToString.Trim
                    msg7004 = dr("msg7004").ToString.Trim
                    msg7005 = dr("msg7005").ToString.Trim
                    msg7006 = dr("msg7006").ToString.Trim


                    ' msg9701 feeds a gMsg field rather than an msg field; no msg9701 field is set
                    ' in this sub.
                    gMsg9701 = dr("msg9701").ToString.Trim

                ElseIf dt.TableName = "CardHolderFormItem" Then
                    ' Item section: short texts stored in itm fields for use elsewhere. The codes
                    ' come in groups (0011 to 0013, 0021 to 0023, 0031 to 0036, 0050 to 0056, then
                    ' 1001 upward), and each listed column must exist.
                    itm0011 = dr("itm0011").ToString.Trim
                    itm0012 = dr("itm0012").ToString.Trim
                    itm0013 = dr("itm0013").ToString.Trim
                    itm0021 = dr("itm0021").ToString.Trim
                    itm0022 = dr("itm0022").ToString.Trim
                    itm0023 = dr("itm0023").ToString.Trim
                    itm0031 = dr("itm0031").ToString.Trim
                    itm0032 = dr("itm0032").ToString.Trim
                    itm0033 = dr("itm0033").ToString.Trim
                    itm0034 = dr("itm0034").ToString.Trim
                    itm0035 = dr("itm0035").ToString.Trim
                    itm0036 = dr("itm0036").ToString.Trim
                    itm0050 = dr("itm0050").ToString.Trim
                    itm0051 = dr("itm0051").ToString.Trim
                    itm0052 = dr("itm0052").ToString.Trim
                    itm0053 = dr("itm0053").ToString.Trim
                    itm0054 = dr("itm0054").ToString.Trim
                    itm0055 = dr("itm0055").ToString.Trim
                    itm0056 = dr("itm0056").ToString.Trim
                    ' The 1000 range continues in groups 1001 to 1005, 1051 to 1055, 1071 to 1073,
                    ' 1091 to 1099 and 1101 to 1108.
                    itm1001 = dr("itm1001").ToString.Trim
                    itm1002 = dr("itm1002").ToString.Trim
                    itm1003 = dr("itm1003").ToString.Trim
                    itm1004 = dr("itm1004").ToString.Trim
                    itm1005 = dr("itm1005").ToString.Trim
                    itm1051 = dr("itm1051").ToString.Trim
                    itm1052 = dr("itm1052").ToString.Trim
                    itm1053 = dr("itm1053").ToString.Trim
                    itm1054 = dr("itm1054").ToString.Trim
                    itm1055 = dr("itm1055").ToString.Trim
                    itm1071 = dr("itm1071").ToString.Trim
                    itm1072 = dr("itm1072").ToString.Trim
                    itm1073 = dr("itm1073").ToString.Trim
                    itm1091 = dr("itm1091").ToString.Trim
                    itm1092 = dr("itm1092").ToString.Trim
                    itm1093 = dr("itm1093").ToString.Trim
                    itm1094 = dr("itm1094").ToString.Trim
                    itm1095 = dr("itm1095").ToString.Trim
                    itm1096 = dr("itm1096").ToString.Trim
                    itm1097 = dr("itm1097").ToString.Trim
                    itm1098 = dr("itm1098").ToString.Trim
                    itm1099 = dr("itm1099").ToString.Trim
                    itm1101 = dr("itm1101").ToString.Trim
                    itm1102 = dr("itm1102").ToString.Trim
                    itm1103 = dr("itm1103").ToString.Trim
                    itm1104 = dr("itm1104").ToString.Trim
                    itm1105 = dr("itm1105").ToString.Trim
                    itm1106 = dr("itm1106").ToString.Trim
                    itm1107 = dr("itm1107").ToString.Trim
                    itm1108 = dr("itm1108").ToString.Trim

                ElseIf dt.TableName = "ReportForm" Then
                    ' Report captions are stored from index 1 upward, and index 0 is not written.
                    ' Readers must keep this 1-based indexing, and the arrays need upper bounds of
                    ' at least 8 and 9 respectively.
                    grdCHReportNormalCol(1) = dr("grdCHReportNormalCol1").ToString.Trim
                    grdCHReportNormalCol(2) = dr("grdCHReportNormalCol2").ToString.Trim
                    grdCHReportNormalCol(3) = dr("grdCHReportNormalCol3").ToString.Trim
                    grdCHReportNormalCol(4) = dr("grdCHReportNormalCol4").ToString.Trim
                    grdCHReportNormalCol(5) = dr("grdCHReportNormalCol5").ToString.Trim
                    grdCHReportNormalCol(6) = dr("grdCHReportNormalCol6").ToString.Trim
                    grdCHReportNormalCol(7) = dr("grdCHReportNormalCol7").ToString.Trim
                    grdCHReportNormalCol(8) = dr("grdCHReportNormalCol8").ToString.Trim

                    ' The access-card caption array is only stored; no grid is captioned from it
                    ' in this sub.
                    grdCHReportAccessCardCol(1) = dr("grdCHReportAccessCardCol1").ToString.Trim
                    grdCHReportAccessCardCol(2) = dr("grdCHReportAccessCardCol2").ToString.Trim
                    grdCHReportAccessCardCol(3) = dr("grdCHReportAccessCardCol3").ToString.Trim
                    grdCHReportAccessCardCol(4) = dr("grdCHReportAccessCardCol4").ToString.Trim
                    grdCHReportAccessCardCol(5) = dr("grdCHReportAccessCardCol5").ToString.Trim
                    grdCHReportAccessCardCol(6) = dr("grdCHReportAccessCardCol6").ToString.Trim
                    grdCHReportAccessCardCol(7) = dr("grdCHReportAccessCardCol7").ToString.Trim
                    grdCHReportAccessCardCol(8) = dr("grdCHReportAccessCardCol8").ToString.Trim
                    grdCHReportAccessCardCol(9) = dr("grdCHReportAccessCardCol9").ToString.Trim

                    With gvCardCardHolderList
                        ' The cardholder list grid is made read-only as part of applying its
                        ' captions, so re-running this sub also resets that option.
                        .OptionsBehavior.Editable = False

                        ' Six grid columns take normal captions 1 to 5 and then 8: grid column 5
                        ' shows grdCHReportNormalCol(8), so captions 6 and 7 do not appear in this
                        ' grid. The trailing comments name what each position holds.
                        .Columns(0).Caption = grdCHReportNormalCol(1) 'No
                        .Columns(1).Caption = grdCHReportNormalCol(2) 'Person Name
                        .Columns(2).Caption = grdCHReportNormalCol(3) 'ID
                        .Columns(3).Caption = grdCHReportNormalCol(4) 'Company
                        .Columns(4).Caption = grdCHReportNormalCol(5) 'Department
                        .Columns(5).Caption = grdCHReportNormalCol(8) 'Access Right

                        ' Widths are refitted after the captions change, as for the import grid.
                        .BestFitColumns()
                    End With

                ElseIf dt.TableName = "CommonItem" Then
                    ' CommonItem section: the All, Disable and Enable columns each feed two
                    ' fields. After this runs, citAll equals itmAll, cit0000 equals itmDisable and
                    ' cit0001 equals itmEnable, so code can read either name of a pair.
                    citAll = dr("All").ToString.Trim
                    cit0000 = dr("Disable").ToString.Trim
                    cit0001 = dr("Enable").ToString.Trim
                    itmDisable = dr("Disable").ToString.Trim
                    itmEnable = dr("Enable").ToString.Trim
                    itmAll = dr("All").ToString.Trim

                ElseIf dt.TableName = "commonMessage" Then
                    ' The commonMessage table name starts with a lowercase letter, unlike the
                    ' other names tested here. It is compared with =, so whether case matters
                    ' follows the project's Option Compare setting.
                    msgUserPermissionDeny = dr("msgUserPermissionDeny").ToString.Trim
                    ' msg0901 to msg0906 are copied into both msg and gMsg fields; msg0907 goes
                    ' only to the msg field.
                    msg0901 = dr("msg0901").ToString.Trim
                    msg0902 = dr("msg0902").ToString.Trim
                    msg0903 = dr("msg0903").ToString.Trim
                    msg0904 = dr("msg0904").ToString.Trim
                    msg0905 = dr("msg0905").ToString.Trim
                    msg0906 = dr("msg0906").ToString.Trim
                    msg0907 = dr("msg0907").ToString.Trim

                    ' The same msgSelectMultiple text captions all three multi-selection labels.
                    lblMultiSelection1.Text = dr("msgSelectMultiple").ToString.Trim
                    lblMultiSelection2.Text = dr("msgSelectMultiple").ToString.Trim
                    lblMultiSelection3.Text = dr("msgSelectMultiple").ToString.Trim

                    ' gMsg copies of the same columns, so each gMsg090x matches the msg090x of the
                    ' same number after this runs.
                    gMsg0901 = dr("msg0901").ToString.Trim
                    gMsg0902 = dr("msg0902").ToString.Trim
                    gMsg0903 = dr("msg0903").ToString.Trim
                    gMsg0904 = dr("msg0904").ToString.Trim
                    gMsg0905 = dr("msg0905").ToString.Trim
                    gMsg0906 = dr("msg0906").ToString.Trim

                    ' Message for a firmware upgrade requirement, stored like the others for use
                    ' elsewhere.
                    msgNeedFWUpgrade = dr("msgNeedFWUpgrade").ToString.Trim

                ElseIf dt.TableName = "SetupFormItem" Then
                    ' SetupFormItem section: seven setup texts stored in itm fields, with codes
                    ' jumping from 2003 to 2011 and from 2013 to 2021.
                    itm2001 = dr("itm2001").ToString.Trim

                    itm2002 = dr("itm2002").ToString.Trim
                    itm2003 = dr("itm2003").ToString.Trim
                    itm2011 = dr("itm2011").ToString.Trim
                    itm2012 = dr("itm2012").ToString.Trim
                    itm2013 = dr("itm2013").ToString.Trim

                    itm2021 = dr("itm2021").ToString.Trim
                End If

            Next
        Next
        '---------------------------------------------------------------------
        '  END Item Name 입력
        '---------------------------------------------------------------------

        Me.LayoutControlGroup.EndUpdate()
        ' The cursor is restored only after EndUpdate has released the layout, so the single
        ' relayout that EndUpdate triggers also runs under the wait cursor.
        Cursor.Current = Cursors.Default

    End Sub

End Class
