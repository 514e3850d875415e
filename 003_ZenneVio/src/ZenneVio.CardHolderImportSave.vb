Imports CyteTecon
Imports DevExpress.Utils

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "------------ Import Card Holder Data --------------------"

    ''' <summary>
    ''' Walks every row of the import grid and writes each row's outcome back into its Status cell.
    ''' For each row it resolves or creates the company, department and title IDs, saves the person
    ''' through SaveNewImportPersonData, and then pushes the saved person to whichever biometric
    ''' devices are present.
    ''' </summary>
    Private Sub ImportCardHolderData()
        Dim paProgressText As String = msg0903
        Dim paProgressTitle As String = msg0901

        ' The wait dialog stays open for the whole import and is disposed when the Using block
        ' ends. Its caption is rewritten at the end of each loop pass.
        Using dlg As New WaitDialogForm(paProgressText, paProgressTitle, New Size(1200, 80))
            Dim fpBS As FingerprintManagementBioStation
            Dim fpTSG As FingerprintManagementTSG
            Dim fpUC As FingerprintManagementUC
            Dim irsInterface As IrisManagement

            ' A device manager is created here only when its device check passes. The per-row
            ' saves below repeat the same checks before using a manager, which relies on each
            ' check giving the same answer for the whole import.
            If CheckFingerprintTSGExist() = True Then fpTSG = New FingerprintManagementTSG()
            If CheckFingerprintBSExist() = True Then fpBS = New FingerprintManagementBioStation()
            If CheckFingerprintUCExist() = True Then fpUC = New FingerprintManagementUC()
            If CheckIrisDeviceExist() = True Then irsInterface = New IrisManagement()
            Dim nRow As Integer

            ' With an empty grid the loop is skipped and the list is still reloaded below. Inside
            ' the loop DataRowCount is at least 1, so the progress divisions never divide by zero.
            For nRow = 0 To gvCardHolderImportList.DataRowCount - 1
                ' Expands the first detail level of each row as it is processed.
                gvCardHolderImportList.ExpandMasterRow(nRow, 0)

                Dim strPersonID As String
                Dim strPersonName As String
                Dim strCompanyID As String
                Dim strCompanyName As String
                Dim strDepartmentID As String
                Dim strDepartmentName As String
                Dim strTitleID As String
                Dim strTitleName As String
                Dim strPersonExpirationDate As String
                Dim strPersonRF As String
                Dim strIDPassword As String
                Dim strIDAccessRight As String
                Dim strIDMemo As String
                Dim strStatus As String

                strPersonID = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "PersonID")))
                strPersonName = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "PersonName")))
                strCompanyName = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "CompanyName")))
                strDepartmentName = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "DepartmentName")))
                strTitleName = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "TitleName")))
                strPersonRF = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "IDRF")))
                strPersonExpirationDate = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "ExpiryDate")))
                strIDPassword = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "IDPassword")))
                strIDAccessRight = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "IDAccessRight")))
                strIDMemo = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "Memo")))
                strStatus = Trim(CStr(gvCardHolderImportList.GetRowCellValue(nRow, "Status")))

                ' getID gives an empty string for an unknown name, which becomes "0". A non-empty
                ' name is then inserted as a new Company row and its new ID is used, so an unknown
                ' "Sales" becomes a new company. An empty name keeps ID 0.
                strCompanyID = CommonFunctions.getID("", strCompanyName, "Company")
                If strCompanyID = "" Then strCompanyID = "0"
                If strCompanyID = "0" And strCompanyName <> "" Then strCompanyID = CStr(SaveNewBasicInfoData(0, strCompanyName))

                ' Same lookup-or-create rule as the company, using type 1 for departments.
                strDepartmentID = CommonFunctions.getID("", strDepartmentName, "Department")
                If strDepartmentID = "" Then strDepartmentID = "0"
                If strDepartmentID = "0" And strDepartmentName <> "" Then strDepartmentID = CStr(SaveNewBasicInfoData(1, strDepartmentName))

                ' Same rule again, using type 2 for titles.
                strTitleID = CommonFunctions.getID("", strTitleName, "Title")
                If strTitleID = "" Then strTitleID = "0"
                If strTitleID = "0" And strTitleName <> "" Then strTitleID = CStr(SaveNewBasicInfoData(2, strTitleName))

                Dim ValidResult As Boolean

                ' msg0504 is the status written on success below, so running the import again over
                ' the same grid skips rows already imported. The lookups above still run for
                ' skipped rows and can create any names they do not find.
                If strStatus <> msg0504 Then
                    ' The person ID is tested before the card, so a row that duplicates both gets
                    ' only msg0502.
                    If CheckPersonIDDuplicate(strPersonID) = True Then
                        gvCardHolderImportList.SetRowCellValue(nRow, "Status", msg0502)
                    ElseIf CheckCardDuplicate(strPersonRF) Then
                        gvCardHolderImportList.SetRowCellValue(nRow, "Status", msg0503)
                    Else
                        ' Writes the person and three card slots. False means an insert failed and
                        ' the rows already written were deleted again.
                        ValidResult = SaveNewImportPersonData(strPersonID, strPersonName, strCompanyID, strCompanyName, strDepartmentID, strDepartmentName, strTitleID, strTitleName, strPersonRF, strPersonExpirationDate, strIDPassword, strIDAccessRight, strIDMemo)

                        If ValidResult Then
                            ' Device saves start only after the database rows exist, and nothing
                            ' they return is examined. The row is marked msg0504 whatever the
                            ' devices do.
                            If CheckFingerprintTSGExist() = True Then fpTSG.SaveDefaultCardHolderFingerData(strPersonID, "1", strPersonRF)

                            ' An empty import password is replaced by strPersonPasswordConst, the
                            ' same value SaveNewImportPersonData writes into card slots 2 and 3.
                            If CheckFingerprintBSExist() = True Then fpBS.SaveDefaultCardHolderFingerData(strPersonID, strPersonRF, CStr(IIf(strIDPassword = "", strPersonPasswordConst, strIDPassword)))

                            If CheckFingerprintUCExist() = True Then
                                Dim fingerIDStr As String
                                ' Right keeps the last ten characters, so a string ID of 123
                                ' becomes 0000000123.
                                fingerIDStr = Microsoft.VisualBasic.Right("0000000000" + FingerprintManagementUC.GetEnrollMaxID(), 10)
                                fpUC.SaveDefaultCardHolderFingerData(strPersonID, fingerIDStr, strPersonRF, CStr(IIf(strIDPassword = "", strPersonPasswordConst, strIDPassword)))
                            End If

                            If CheckIrisDeviceExist() = True Then
                                ' SaveDefaultCardHolderIrisData takes no arguments and works from
                                ' the user set here, so the two calls must stay in this order.
                                irsInterface.SetIrisUserData(strPersonID, strPersonRF, strPersonName)
                                irsInterface.SaveDefaultCardHolderIrisData()
                            End If

                            gvCardHolderImportList.SetRowCellValue(nRow, "Status", msg0504)
                            ' Registration here is skipped when access groups are enabled. The
                            ' suffix shows the progress, for example " (75.00%) - (3/4)" for the
                            ' third of four rows.
                            If m_AccessGroupFuncEnable = False Then CardHolderCommonFunctions.MakeRegisterCardHolderData(strPersonID, "", " (" & FormatPercent(CDbl((nRow + 1) / gvCardHolderImportList.DataRowCount)) & ") - (" & CStr(nRow + 1) + "/" + CStr(gvCardHolderImportList.DataRowCount) + ")")

                            Dim logContent As String
                            ' Fields are joined with " - ". For example, ID 100 with name A and
                            ' company B starts as "100 - A - B - ".
                            logContent = strPersonID + " - " + strPersonName + " - " + strCompanyName + " - " + strDepartmentName + " - " + strTitleName
                            Dim logTarget As String
                            logTarget = strPersonRF + " - " + strIDAccessRight + " - " + strPersonExpirationDate
                            Call LogManagement.SaveUserManagementLog(gLoginID, strPersonID, "BatchImport", tabBatchImportCardHolder.Text, logContent, logTarget)
                        Else
                            ' msg0505 marks a row whose database save returned False.
                            gvCardHolderImportList.SetRowCellValue(nRow, "Status", msg0505)
                        End If
                    End If
                End If

                ' Runs for every row, including skipped and duplicate rows, so the count reaches
                ' the total on the last row whatever the outcomes.
                dlg.Caption = msg0903 & " (" & FormatPercent(CDbl((nRow + 1) / gvCardHolderImportList.DataRowCount)) & ") - (" & CStr(nRow + 1) + "/" + CStr(gvCardHolderImportList.DataRowCount) + ")"
            Next

            Try
                ' Only drops the references. Nothing here calls Dispose on the managers.
                fpTSG = Nothing
                fpBS = Nothing
                fpUC = Nothing
                irsInterface = Nothing
            Catch ex As Exception
                ' Do nothing
            End Try

            ' Reloads the list and refits the grid columns after the Status cells have changed.
            LoadBatchCardHolderItemList()
            gvCardHolderImportList.BestFitColumns()
        End Using

    End Sub

    ''' <summary>
    ''' Inserts a new name into one of three lookup tables: 0 for Data_Company, 1 for
    ''' Data_Department, 2 for Title. It then returns the new row's ID by looking the name up again,
    ''' not by reading it from the insert.
    ''' </summary>
    Private Function SaveNewBasicInfoData(ByVal strInfoType As Integer, ByVal strInfoName As String) As Long
        Dim strSQL As String = ""
        Dim returnINFO As Long

        Select Case strInfoType
            Case 0
                strSQL = "INSERT INTO Data_Company"
                strSQL &= " (CompanyName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSQL &= " VALUES("
                ' Only the name passes through SqlText. The timestamp, login ID and fixed IP are
                ' pasted in as they are.
                strSQL &= "N'" & SqlText(strInfoName) & "',"
                ' The timestamp uses a 24-hour clock in yyyy-MM-dd HH:mm:ss form. LastUpdateIP is
                ' always the fixed loopback address.
                strSQL &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL &= "N'" & gLoginID & "',"
                strSQL &= "N'" & "127.0.0.1" & "')"
            Case 1
                strSQL = "INSERT INTO Data_Department"
                strSQL &= " (DepartmentName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSQL &= " VALUES("
                strSQL &= "N'" & SqlText(strInfoName) & "',"
                strSQL &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL &= "N'" & gLoginID & "',"
                strSQL &= "N'" & "127.0.0.1" & "')"
            Case 2
                strSQL = "INSERT INTO Data_Title"
                strSQL &= " (TitleName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSQL &= " VALUES("
                strSQL &= "N'" & SqlText(strInfoName) & "',"
                strSQL &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL &= "N'" & gLoginID & "',"
                strSQL &= "N'" & "127.0.0.1" & "')"
        End Select
        ' A type outside 0 to 2 leaves strSQL empty when it reaches this call.
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' Reading the ID back relies on getID finding the name that was just inserted.
        Select Case strInfoType
            Case 0
                returnINFO = CLng(CommonFunctions.getID("", strInfoName, "Company"))
            Case 1
                returnINFO = CLng(CommonFunctions.getID("", strInfoName, "Department"))
            Case 2
                returnINFO = CLng(CommonFunctions.getID("", strInfoName, "Title"))
            Case Else
                ' CLng of an empty string throws, so an unknown type ends in an exception rather
                ' than a zero ID.
                returnINFO = CLng("")
        End Select
        Return returnINFO
    End Function

    ''' <summary>
    ''' Writes one Data_Person row and three Data_Person_Cardholder rows with IDIndex 1, 2 and 3,
    ''' the slots DisplayPersonData reads back. It returns True only when all four inserts succeed.
    ''' On any exception it deletes what was written and returns False.
    ''' </summary>
    Private Function SaveNewImportPersonData(ByVal paPersonID As String, ByVal paPersonName As String, ByVal paCompanyID As String, _
                                             ByVal paCompanyName As String, ByVal paDepartmentID As String, ByVal paDepartmentName As String, _
                        ByVal paTitleID As String, ByVal paTitleName As String, ByVal paIDRF As String, ByVal paExpiryDate As String, _
                        ByVal paIDPassword As String, ByVal paIDAccessRight As String, ByVal paMemo As String) As Boolean
        ' Records whether the Data_Person row exists, so that only in that case does the cleanup
        ' in Catch delete rows.
        Dim personInserted As Boolean = False
        Try
            Dim paRFUse As String
            Dim paPersonEmail As String = ""
            Dim paPersonHomeNo As String = ""
            Dim paPersonOfficeNo As String = ""
            Dim paPersonMobileNo As String = ""
            Dim paPersonSocialNo As String
            Dim paPersonCarNo As String
            Dim paPersonAddress As String
            Dim paPersonETC As String
            Dim paIDEtc As String
            Dim paRegistrationDate As String

            paPersonCarNo = ""
            paPersonAddress = ""
            paPersonSocialNo = ""
            paPersonETC = ""
            paIDEtc = ""
            ' Builds an eight-character yyyyMMdd string. DisplayPersonData parses this layout as
            ' characters 1-4, 5-6 and 7-8.
            paRegistrationDate = CStr(Now.Year) + Format(Now.Month, "00") + Format(Now.Day, "00")

            paRFUse = "1"
            Dim paIDType As String = CStr(0)
            ' Each card starts being valid today, in the same yyyyMMdd form.
            Dim paIDValidDate As String = Format(Now.Date, "yyyyMMdd")

            Try
                ' An empty expiry gets the fixed far end date. As yyyyMMdd numbers order like
                ' dates, a past value or one beyond that end date is replaced by it too. Text that
                ' CDbl cannot parse throws and is also replaced, in the Catch.
                If paExpiryDate = "" Then
                    paExpiryDate = "20501231"
                ElseIf CDbl(paExpiryDate) > 20501231 Or CDbl(paExpiryDate) < CLng(Format(Now.Date, "yyyyMMdd")) Then
                    paExpiryDate = "20501231"
                End If
            Catch ex As Exception
                paExpiryDate = "20501231"
            End Try

            Dim paIDValidDateEnd As String = paExpiryDate
            Dim paIDCreditEnable As String = "0"
            Dim paIDCredit As String = "0"
            Dim paIDModeEnable As String = "0"
            Dim paIDMode As String = "0"
            Dim paIDOutputEnable As String = "0"
            Dim paIDOutputID As String = "0"
            ' All four level variables are "3".
            Dim paIDAccessLevel As String = "3"
            Dim paIDAccessModeLevel As String = "3"
            Dim paIDAccessPINLevel As String = "3"
            Dim paIDArmDisarmLevel As String = "3"
            Dim strSQL As String

            ' Values bind to the column list by position only, so each value's place in the
            ' sequence below decides its column.
            strSQL = "INSERT INTO Data_Person"
            strSQL &= " (PersonID, PersonLastName, PersonFirstName, CompanyID, CompanyName, DepartmentID, DepartmentName, " & _
                      " TitleID, TitleName, " & _
                      " PersonEmail, PersonOfficeNo, PersonHomeNo,"
            strSQL &= " PersonMobileNo, PersonSocialNo, PersonCarNo, PersonNationality, PersonAddress, PersonETC, PersonMemo, PersonRegistrationDate, PersonExpirationDate," & _
                      "LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL &= " VALUES("
            strSQL &= "N'" & SqlText(paPersonID) & "',"
            ' The imported name fills both PersonLastName and PersonFirstName.
            strSQL &= "N'" & SqlText(paPersonName) & "',"
            strSQL &= "N'" & SqlText(paPersonName) & "',"

            ' The company, department and title IDs come from getID, SaveNewBasicInfoData or "0",
            ' and are pasted in without SqlText.
            strSQL &= "N'" & paCompanyID & "',"
            strSQL &= "N'" & SqlText(paCompanyName) & "',"

            strSQL &= "N'" & paDepartmentID & "',"
            strSQL &= "N'" & SqlText(paDepartmentName) & "',"

            strSQL &= "N'" & paTitleID & "',"
            strSQL &= "N'" & SqlText(paTitleName) & "',"

            strSQL &= "N'" & paPersonEmail & "',"
            strSQL &= "N'" & paPersonHomeNo & "',"
            strSQL &= "N'" & paPersonOfficeNo & "',"
            strSQL &= "N'" & paPersonMobileNo & "',"
            strSQL &= "N'" & paPersonSocialNo & "',"
            strSQL &= "N'" & paPersonCarNo & "',"
            strSQL &= "N''," 'Nationality
            strSQL &= "N'" & paPersonAddress & "',"
            strSQL &= "N'" & paPersonETC & "',"
            ' The imported memo goes into PersonMemo. The card rows' IDMemo gets paIDEtc, which is
            ' empty.
            strSQL &= "N'" & SqlText(paMemo) & "',"
            strSQL &= "N'" & paRegistrationDate & "',"
            strSQL &= "N'" & paRegistrationDate & "',"
            strSQL &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL &= "N'" & gLoginID & "',"
            strSQL &= "N'" & "127.0.0.1" & "')"

            DatabaseHelper.cmdExcuteNonQuery(strSQL)
            ' Set only after the person insert returns, so a failure in that insert itself
            ' triggers no delete.
            personInserted = True

            ' Slot 1 holds the imported card, marked as in use, with its password.
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL &= " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
                             " IDAccessRightID2, IDAccessRightID3, IDType,"
            strSQL &= " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable, IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL &= " IDAntipassbackEnable, IDAntipassbackMode, " & _
                      " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel, IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL &= " VALUES("
            strSQL &= "N'" & SqlText(paPersonID) & "',"
            strSQL &= "N'" & "1" & "',"
            strSQL &= "N'" & SqlText(paIDRF) & "',"
            strSQL &= "N'" & paRFUse & "',"
            strSQL &= "N'" & SqlText(paIDPassword) & "',"
            ' The access right arrives as a name and is stored as the ID that getID finds for it.
            ' Only the first of the three right columns is filled.
            strSQL &= "N'" & CommonFunctions.getID("", paIDAccessRight, "AccessRight") & "',"
            strSQL &= "N'',"
            strSQL &= "N'',"
            strSQL &= "N'" & paIDType & "',"
            strSQL &= "N'" & paIDValidDate & "',"
            strSQL &= "N'" & paIDValidDateEnd & "',"
            strSQL &= "N'" & paIDCreditEnable & "',"
            strSQL &= "N'" & paIDCredit & "',"
            strSQL &= "N'" & paIDModeEnable & "',"
            strSQL &= "N'" & paIDMode & "',"
            ' IDStop follows paRFUse, which is "1" here, so "0" is written.
            strSQL &= "N'" & IIf(paRFUse = "0", "1", "0") & "',"
            strSQL &= "N'" & paIDOutputEnable & "',"
            strSQL &= "N'" & paIDOutputID & "',"
            ' From this value on, the nine values fill IDAccessLevel through IDVisitorLevel in
            ' order. All are "3" except IDAntipassbackEnable and IDAntipassbackMode, which are
            ' "0". The next value, paIDEtc, fills IDMemo.
            strSQL &= "N'" & paIDAccessLevel & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & paIDAccessModeLevel & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & paIDAccessPINLevel & "',"
            strSQL &= "N'" & paIDArmDisarmLevel & "',"
            strSQL &= "N'" & paIDEtc & "',"
            strSQL &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL &= "N'" & gLoginID & "',"
            strSQL &= "N'" & "127.0.0.1" & "')"
            DatabaseHelper.cmdExcuteNonQuery(strSQL)

            ' Slot 2 is a placeholder: no card, IDRFUSE "0", the default password and no access
            ' rights, with the same dates and levels as slot 1.
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL &= " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
                             " IDAccessRightID2, IDAccessRightID3, IDType,"
            strSQL &= " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable, IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL &= " IDAntipassbackEnable, IDAntipassbackMode, " & _
                      " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel, IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL &= " VALUES("
            strSQL &= "N'" & SqlText(paPersonID) & "',"
            strSQL &= "N'" & "2" & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & strPersonPasswordConst & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & paIDType & "',"
            strSQL &= "N'" & paIDValidDate & "',"
            strSQL &= "N'" & paIDValidDateEnd & "',"
            strSQL &= "N'" & paIDCreditEnable & "',"
            strSQL &= "N'" & paIDCredit & "',"
            strSQL &= "N'" & paIDModeEnable & "',"
            strSQL &= "N'" & paIDMode & "',"
            ' IDStop is still computed from paRFUse ("1"), not from the "0" written to IDRFUSE for
            ' this slot, so "0" is written.
            strSQL &= "N'" & IIf(paRFUse = "0", "1", "0") & "',"
            strSQL &= "N'" & paIDOutputEnable & "',"
            strSQL &= "N'" & paIDOutputID & "',"
            strSQL &= "N'" & paIDAccessLevel & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & paIDAccessModeLevel & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & paIDAccessPINLevel & "',"
            strSQL &= "N'" & paIDArmDisarmLevel & "',"
            strSQL &= "N'" & paIDEtc & "',"
            strSQL &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL &= "N'" & gLoginID & "',"
            strSQL &= "N'" & "127.0.0.1" & "')"
            DatabaseHelper.cmdExcuteNonQuery(strSQL)

            ' Slot 3 matches slot 2 in every value except IDIndex.
            strSQL = "INSERT INTO Data_Person_Cardholder"
            strSQL &= " (PersonID, IDIndex, IDRF, IDRFUSE, IDPassword, IDAccessRightID1, " & _
                             " IDAccessRightID2, IDAccessRightID3, IDType,"
            strSQL &= " IDValidDateStart,IDValidDateEnd, IDCreditEnable, IDCredit, IDModeEnable, IDMode, IDStop, IDOutputEnable, IDOutputID, IDAccessLevel, IDAccessModeLevel, IDAccessPINLevel,"
            strSQL &= " IDAntipassbackEnable, IDAntipassbackMode, " & _
                      " IDAntipassbackLevel, IDAntipassbackModeLevel, IDArmDisarmLevel, IDVisitorLevel, IDMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL &= " VALUES("

            strSQL &= "N'" & SqlText(paPersonID) & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & strPersonPasswordConst & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & "" & "',"
            strSQL &= "N'" & paIDType & "',"
            strSQL &= "N'" & paIDValidDate & "',"
            strSQL &= "N'" & paIDValidDateEnd & "',"
            strSQL &= "N'" & paIDCreditEnable & "',"
            strSQL &= "N'" & paIDCredit & "',"
            strSQL &= "N'" & paIDModeEnable & "',"
            strSQL &= "N'" & paIDMode & "',"
            strSQL &= "N'" & IIf(paRFUse = "0", "1", "0") & "',"
            strSQL &= "N'" & paIDOutputEnable & "',"
            strSQL &= "N'" & paIDOutputID & "',"
            strSQL &= "N'" & paIDAccessLevel & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & "0" & "',"
            strSQL &= "N'" & paIDAccessModeLevel & "',"
            strSQL &= "N'" & "3" & "',"
            strSQL &= "N'" & paIDAccessPINLevel & "',"
            strSQL &= "N'" & paIDArmDisarmLevel & "',"
            strSQL &= "N'" & paIDEtc & "',"
            strSQL &= "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL &= "N'" & gLoginID & "',"
            strSQL &= "N'" & "127.0.0.1" & "')"

            DatabaseHelper.cmdExcuteNonQuery(strSQL)

            ' Reached only after all four inserts have run without an exception.
            Return True
        Catch ex As Exception
            If personInserted Then
                Try
                    ' Removes the person's card rows first, then the person row. Errors during
                    ' this cleanup are ignored, and False is still returned.
                    DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Data_Person_Cardholder WHERE PersonID = N'" & SqlText(paPersonID) & "'")
                    DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Data_Person WHERE PersonID = N'" & SqlText(paPersonID) & "'")
                Catch
                End Try
            End If
            ' The import loop marks the row msg0505 when it gets this False.
            Return False
        End Try
    End Function

#End Region

End Class
