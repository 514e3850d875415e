' Handles the batch card-holder tab: searching card holders and dispatching batch register,
' unregister and fingerprint work. SearchCardHolderList turns the search controls and the checked
' name list into one WHERE clause. It runs that clause twice: once for a distinct per-person list
' bound to the grid, and once for a per-card query whose SQL is kept in m_BatchCardHolderSQL. The
' fingerprint button refuses to run until a search has stored that SQL, then hands it to a
' device-specific form. The register and unregister buttons pick the New or older batch routine
' from m_AccessGroupFuncEnable.
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports System.Security.Cryptography
Imports DevExpress.Utils.WaitDialogForm

Partial Public Class ZenneVio
    Private Sub SearchCardHolderList()
        Dim dsSourceData As New DataSet
        Dim dtPersonData As New DataTable
        Dim dtCardholderData As New DataTable
        Dim MRow As Integer
        Dim nCardHolderList As Integer
        Dim bAllSelect As Boolean
        Dim bAnySelect As Boolean
        Dim SearchItemAtt As String = ""
        Dim tmpRegDateEnd As String
        Dim tmpRegDateStart As String
        Dim strAccessRightID As String
        Dim strSQL As String
        Dim nI As Integer
        Dim CheckedNameIndices() As Integer

		' Gives the array one element so it is never Nothing; it is only read when a name filter
		' is built below.
		ReDim CheckedNameIndices(0)

		Cursor.Current = Cursors.WaitCursor

		Using WaitDialog As New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
			grdCardReport.Visible = True

			SearchItemAtt = "Card"

			If clbBatchCardHolderList.CheckedItemsCount <> 0 Then
				' Item 0 of the name list acts as an "all" entry, so when it is checked no name
				' filter is added.
				bAllSelect = IIf(clbBatchCardHolderList.Items(0).CheckState = CheckState.Checked, True, False)
				' The enclosing If already requires a nonzero count, so this is always True inside
				' this block.
				bAnySelect = IIf(clbBatchCardHolderList.CheckedItemsCount <> 0, True, False)

				If bAllSelect = False And bAnySelect Then
					' Item 0 is unchecked in this branch, so every checked item sits at index 1 or
					' above and the array size fits exactly. For example, with items All, Kim, Lee
					' and Park where Kim and Park are checked, the count is 2 and the array
					' becomes {1, 3}.
					ReDim CheckedNameIndices(clbBatchCardHolderList.CheckedItemsCount - 1)
					MRow = 0

					For nCardHolderList = 1 To clbBatchCardHolderList.ItemCount - 1
						If clbBatchCardHolderList.Items(nCardHolderList).CheckState = CheckState.Checked Then
							CheckedNameIndices(MRow) = nCardHolderList
							MRow = MRow + 1
						End If
					Next
				End If
			End If

			' First query: one row per person for the grid. DISTINCT collapses a person who has
			' several card rows. The joins match the second query so the same WHERE clause can be
			' applied to both.
			strSQL = "                  SELECT DISTINCT"
			strSQL = strSQL + "     Data_Person.PersonID, Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.TitleName, CONVERT(SmallDateTime, Data_Person.PersonRegistrationDate) AS PersonRegistrationDate"
			strSQL = strSQL + " FROM Data_AccessRight_Master AS Data_AccessRight_Master_2 RIGHT OUTER JOIN"
			strSQL = strSQL + "     Data_Person_Cardholder ON Data_AccessRight_Master_2.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 LEFT OUTER JOIN"
			strSQL = strSQL + "     Data_AccessRight_Master AS Data_AccessRight_Master_1 ON "
			strSQL = strSQL + "     Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Master_1.AccessRightID LEFT OUTER JOIN"
			strSQL = strSQL + "     Data_AccessRight_Master ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Master.AccessRightID RIGHT OUTER JOIN"
			' The final RIGHT OUTER JOIN keeps every person, but the non-empty IDRF condition
			' added below drops people without a card row.
			strSQL = strSQL + "     Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"

			' Overwrites the earlier "Card" value. "1=1" lets every later condition begin with
			' AND.
			SearchItemAtt = " WHERE 1=1"

			' Doubling single quotes keeps input inside the N'...' literal, so O'Neil becomes
			' N'O''Neil'.
			If teBatchCHRID.Text.Trim <> "" Then SearchItemAtt = SearchItemAtt + " AND Data_Person.PersonID = N'" & teBatchCHRID.Text.Trim.Replace("'", "''") & "'"

			If teBatchCHRName.Text.Trim <> "" Then SearchItemAtt = SearchItemAtt + " AND Data_Person.PersonLastName = N'" & teBatchCHRName.Text.Trim.Replace("'", "''") & "'"

			If teBatchCHRCardNo.Text.Trim <> "" Then SearchItemAtt = SearchItemAtt + " AND Data_Person_Cardholder.IDRF = N'" & teBatchCHRCardNo.Text.Trim.Replace("'", "''") & "'"

			SearchItemAtt = SearchItemAtt + " AND Data_Person_Cardholder.IDRF Is Not NULL AND Data_Person_Cardholder.IDRF <> ''"

			If cbeBatchCHRCompany.Text <> "" Then SearchItemAtt = SearchItemAtt + " AND Data_Person.CompanyName = N'" & cbeBatchCHRCompany.Text.Trim.Replace("'", "''") & "'"

			If cbeBatchCHRDepartment.Text <> "" Then SearchItemAtt = SearchItemAtt + " AND Data_Person.DepartmentName = N'" & cbeBatchCHRDepartment.Text.Trim.Replace("'", "''") & "'"

			' Builds an OR group of exact last-name matches from the checked entries. Kim and Park
			' give AND (Data_Person.PersonLastName = N'Kim' OR Data_Person.PersonLastName =
			' N'Park').
			If bAllSelect = False And bAnySelect Then
				SearchItemAtt = SearchItemAtt + " AND ("
				For nI = 0 To CheckedNameIndices.GetLength(0) - 1
					If nI > 0 Then SearchItemAtt = SearchItemAtt + " OR "
					SearchItemAtt = SearchItemAtt + "Data_Person.PersonLastName = N'" & clbBatchCardHolderList.Items(CheckedNameIndices(nI)).ToString.Replace("'", "''") & "'"
				Next
				SearchItemAtt = SearchItemAtt + ")"
			End If

			' Applies inclusive start and end bounds on the registration date, with both sides
			' formatted as eight-digit yyyyMMdd strings. The pickers are only enabled while this
			' box is checked.
			If ceBatchCHRRegistrationDate.Checked = True Then
				tmpRegDateStart = Format(dtBatchCHRRegistrationStartDate.DateTime, "yyyyMMdd")
				tmpRegDateEnd = Format(dtBatchCHRRegistrationEndDate.DateTime, "yyyyMMdd")
				SearchItemAtt = SearchItemAtt + " AND Data_Person.PersonRegistrationDate >= N'" & tmpRegDateStart & "'" & " AND " & "Data_Person.PersonRegistrationDate <= N'" & tmpRegDateEnd & "'"
			End If

			' The selected access right name is resolved to its ID through getID. A card holder
			' matches if that ID appears in any of the ten slots, even though the joins only fetch
			' names for slots 1 to 3.
			If cbeBatchCHRAccessRight.Text <> "" Then
				strAccessRightID = ""
				strAccessRightID = CyteTecon.CommonFunctions.getID("", cbeBatchCHRAccessRight.Text.Trim, "AccessRight")
				SearchItemAtt = SearchItemAtt + " AND (Data_Person_Cardholder.IDAccessRightID1 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID2 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID3 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID4 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID5 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID6 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID7 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID8 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID9 = N'" & strAccessRightID & "' OR "
				SearchItemAtt = SearchItemAtt + "               Data_Person_Cardholder.IDAccessRightID10 = N'" & strAccessRightID & "')"
			End If

			' Orders the person list by company, then department, then last name.
			strSQL = strSQL & SearchItemAtt & " ORDER BY Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.PersonLastName"
			dtPersonData = CyteTecon.DatabaseHelper.cmdGetDataTable(strSQL)

			' Second query: one row per card, with no DISTINCT. Slot IDs are aliased
			' AccessRightIDn, while the joined access right names take the IDAccessRightIDn names.
			' Only slots 1 to 3 are covered.
			strSQL = "                  SELECT" & _
							"     Data_Person.PersonID, Data_Person.PersonLastName, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF, Data_Person_Cardholder.IDRFUSE, " & _
							"     Data_Person_Cardholder.IDAccessRightID1 AS AccessRightID1, Data_AccessRight_Master.AccessRightName AS IDAccessRightID1, " & _
							"     Data_Person_Cardholder.IDAccessRightID2 AS AccessRightID2, Data_AccessRight_Master_1.AccessRightName AS IDAccessRightID2, " & _
							"     Data_Person_Cardholder.IDAccessRightID3 AS AccessRightID3, Data_AccessRight_Master_2.AccessRightName AS IDAccessRightID3, " & _
							"     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDType" & _
							" FROM Data_AccessRight_Master AS Data_AccessRight_Master_2 RIGHT OUTER JOIN" & _
							"     Data_Person_Cardholder ON Data_AccessRight_Master_2.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 LEFT OUTER JOIN" & _
							"     Data_AccessRight_Master AS Data_AccessRight_Master_1 ON " & _
							"     Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Master_1.AccessRightID LEFT OUTER JOIN" & _
							"     Data_AccessRight_Master ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Master.AccessRightID RIGHT OUTER JOIN" & _
							"     Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"

			strSQL = strSQL & SearchItemAtt
			' Stored on every search and read by btBatchFingerprint_Click; it stays empty until
			' the first search.
			m_BatchCardHolderSQL = strSQL
			dtCardholderData = CyteTecon.DatabaseHelper.cmdGetDataTable(strSQL)

			' Only the person table goes into the dataset, so the grid shows one row per person.
			dsSourceData.Tables.Add(dtPersonData)

			' BeginUpdate/EndUpdate group the caption and option changes into one layout pass.
			gvCardCardHolderList.BeginUpdate()

			grdCardReport.DataSource = dsSourceData.Tables(0).DefaultView

			With gvCardCardHolderList
				.OptionsBehavior.Editable = False
				' Column indices follow the first SELECT: PersonID, last name, company,
				' department, title, registration date. Captions come from entries 1 to 5 and 8 of
				' grdCHReportNormalCol.
				.Columns(0).Caption = grdCHReportNormalCol(1)
				.Columns(1).Caption = grdCHReportNormalCol(2)
				.Columns(2).Caption = grdCHReportNormalCol(3)
				.Columns(3).Caption = grdCHReportNormalCol(4)
				.Columns(4).Caption = grdCHReportNormalCol(5)
				.Columns(5).Caption = grdCHReportNormalCol(8)

				' Sizing runs after captions are set so widths account for the caption text.
				.BestFitColumns()

				.OptionsCustomization.AllowFilter = False
			End With

			gvCardCardHolderList.EndUpdate()

			gvCardHolderCardList.BestFitColumns()
		End Using

		Cursor.Current = Cursors.Default
	End Sub

	''' <summary>
	''' Both combo handlers pass the current company and department together, so changing either one
	''' rebuilds the card holder name list with both filters.
	''' </summary>
	Private Sub cbeBatchCHRCompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeBatchCHRCompany.SelectedIndexChanged
		Dim SearchItemAtt1 As String = ""
		Dim SearchItemAtt2 As String = ""

		SearchItemAtt1 = cbeBatchCHRCompany.Text.Trim
		SearchItemAtt2 = cbeBatchCHRDepartment.Text.Trim

		DisplayBatchCHRCardHolderList(SearchItemAtt1, SearchItemAtt2, "Card Holder Batch Process")
	End Sub

	Private Sub cbeBatchCHRDepartment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeBatchCHRDepartment.SelectedIndexChanged
		Dim SearchItemAtt1 As String = ""
		Dim SearchItemAtt2 As String = ""

		SearchItemAtt1 = cbeBatchCHRCompany.Text.Trim
		SearchItemAtt2 = cbeBatchCHRDepartment.Text.Trim

		DisplayBatchCHRCardHolderList(SearchItemAtt1, SearchItemAtt2, "Card Holder Batch Process")
	End Sub

	''' <summary>
	''' Keeps the date pickers usable only while the date filter is on, matching when
	''' SearchCardHolderList reads them.
	''' </summary>
	Private Sub ceBatchCHRRegistrationDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceBatchCHRRegistrationDate.CheckedChanged
		If ceBatchCHRRegistrationDate.Checked = True Then
			dtBatchCHRRegistrationStartDate.Enabled = True
			dtBatchCHRRegistrationEndDate.Enabled = True
		Else
			dtBatchCHRRegistrationStartDate.Enabled = False
			dtBatchCHRRegistrationEndDate.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Item 0 works as a master toggle that checks or unchecks every item. Events for other indices
	''' are ignored here.
	''' </summary>
	Private Sub clbBatchCardHolderController_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbBatchCardHolderController.ItemCheck
		If e.Index = 0 Then
			If clbBatchCardHolderController.Items(0).CheckState = CheckState.Checked Then
				clbBatchCardHolderController.CheckAll()
			Else
				clbBatchCardHolderController.UnCheckAll()
			End If
		End If
	End Sub

    Private Sub btBatchSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchCHRSearch.Click
        SearchCardHolderList()
    End Sub

    ''' <summary>
    ''' Requires search results in the grid and at least one checked controller; both failures show
    ''' msg0122. m_AccessGroupFuncEnable chooses the routine.
    ''' </summary>
    Private Sub btBatchUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchCHRRegister.Click
        If gvCardCardHolderList.RowCount <= 0 Then
            MsgBox(msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        If clbBatchCardHolderController.CheckedItemsCount <= 0 Then
            MsgBox(msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        If m_AccessGroupFuncEnable Then
            BatchRegUnregCardHolderDataToDeviceNew("Reg")
        Else
            BatchRegUnregCardHolderDataToDevice("Reg")
        End If
    End Sub

    ''' <summary>
    ''' The devices are unregistered first. Database deletion happens only after a Yes to msg0031,
    ''' and DefaultButton2 makes No the default.
    ''' </summary>
    Private Sub btBatchCHRUnregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchCHRUnregister.Click
        Dim nRetValue As MsgBoxResult

        If m_AccessGroupFuncEnable Then
            BatchRegUnregCardHolderDataToDeviceNew("Unreg")
        Else
            BatchRegUnregCardHolderDataToDevice("Unreg")
        End If

        nRetValue = MsgBox(msg0031, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "VantagePoint")

        If nRetValue = MsgBoxResult.Yes Then
            BatchDeleteCardHolderData()
        End If
    End Sub

    ''' <summary>
    ''' Reloads all item lists each time the tab is shown.
    ''' </summary>
    Private Sub tabBatchProcess_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabBatchProcess.Shown
        LoadAllItemList()
    End Sub

    ''' <summary>
    ''' Needs a prior search, because the batch SQL is what the forms work from.
    ''' </summary>
    Private Sub btBatchFingerprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchFingerprint.Click
        Dim strFPDeviceType As String
        Dim frmTSG As FingerprintManagementTSG
        Dim frmBioStation As FingerprintManagementBioStation
        Dim frmBioStation2 As FingerprintManagementBioStation2
        Dim frmUC As FingerprintManagementUC

        If m_BatchCardHolderSQL = "" Then
            MsgBox(msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        ' The device type is compared with the itm codes to choose one of four forms; a type
        ' matching none of them opens nothing.
        strFPDeviceType = CheckFingerprintDeviceType()

        If strFPDeviceType = itm2001 Or strFPDeviceType = itm2002 Or strFPDeviceType = itm2003 Then
            frmTSG = New FingerprintManagementTSG
            With frmTSG
                .tgIndividual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                .Show()
                ' The SQL is assigned after Show, so it is not yet set while the form's Load
                ' handler runs. The individual tab group is hidden, leaving batch mode only.
                .mBatchCardHolderSQL = m_BatchCardHolderSQL
            End With
        ElseIf strFPDeviceType = itm2011 Or strFPDeviceType = itm2012 Then
            frmBioStation = New FingerprintManagementBioStation
            With frmBioStation
                .tgIndividual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                .Show()
                .mBatchCardHolderSQL = m_BatchCardHolderSQL
            End With
        ElseIf strFPDeviceType = itm2013 Then
            frmBioStation2 = New FingerprintManagementBioStation2
            With frmBioStation2
                .tgIndividual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                .Show()
                .mBatchCardHolderSQL = m_BatchCardHolderSQL
            End With
        ElseIf strFPDeviceType = itm2021 Then
            frmUC = New FingerprintManagementUC
            With frmUC
                .tgIndividual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                .Show()
                .mBatchCardHolderSQL = m_BatchCardHolderSQL
            End With
        End If
	End Sub
End Class
