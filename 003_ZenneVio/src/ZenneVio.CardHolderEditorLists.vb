' Fills the drop-down lists of the card holder editor, either for the new-person controls or for
' the edit controls, depending on whether paType is "New". InitPersonData is the entry point. It
' builds the search type list, then calls the company, department, title, card type, card mode,
' access right and output group fillers in that order, and finally builds the level lists and
' enables card slot 1. Each database-backed filler runs one query through cmdExcuteReader, reads
' it forward once and closes the reader before the next filler opens its own. The company and
' access right lists are narrowed by the shared gUserAuthCompanyList and gUserAuthAccessRightList,
' where a first entry of "ALL" lifts the filter.
#Region " Imports "

Imports System
Imports System.IO.Ports
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.BonusSkins

Imports CyteTecon

#End Region

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Initialize Resource "

    ''' <summary>
    ''' Any paType other than exactly "New" takes the edit path in this method and in every filler
    ''' it calls, so a misspelt value quietly fills the edit controls.
    ''' </summary>
    Private Sub InitPersonData(ByVal paType As String)

        Dim i As Integer = 0
        ' The search type list is cleared and rebuilt on every call, so calling again does not
        ' pile up duplicate entries.
        With cbSearchType.Properties.Items
            .Clear()
            .Add(itm0031)
            .Add(itm0032)
            .Add(itm0033)
            .Add(itm0034)
            ' Only an empty gUserAuthType or a value of 1 adds the last two search types; every
            ' other user sees the first four.
            If (gUserAuthType = "" OrElse gUserAuthType = 1) Then
                .Add(itm0035)
                .Add(itm0036)
            End If
        End With
        ' Index 2 is the third of the four items that are always added, so it exists whatever the
        ' auth type is.
        cbSearchType.SelectedIndex = 2

        '------------------------------------------------------------------------------------------
        ' Person Data
        '------------------------------------------------------------------------------------------
        ' Company
        setCompanyData(paType)
        ' Department
        setDepartmentData(paType)
        ' Title
        setTitleData(paType)
        ' Card Type
        setPersonCardType(paType)
        ' Card Mode
        setPersonCardMode(paType)
        ' AccessRight
        setAccessRightData(paType)
        ' OutputGroup
        setOutputGroupData(paType)
        ' CHR Part
        If paType = "New" Then
            ' All seven level lists of the New controls are cleared first, so a repeated call
            ' replaces their entries instead of appending to them.
            cbPersonAccessLevelNew.Properties.Items.Clear() : cbPersonAccessModeLevelNew.Properties.Items.Clear()
            cbPersonAccessPINLevelNew.Properties.Items.Clear() : cbPersonAntipassbackLevelNew.Properties.Items.Clear()
            cbPersonAntipassbackModeLevelNew.Properties.Items.Clear() : cbPersonArmDisarmLevelNew.Properties.Items.Clear()
            cbPersonVisitorLevelNew.Properties.Items.Clear()
            ' i is reset here because the same counter also serves the edit branch.
            i = 0
            ' The exit test comes after the body, so the body runs for i = 0 through 5 and gives
            ' six entries per list: itm1001 followed by " 0", then " 1", and so on up to " 5".
            Do
                cbPersonAccessLevelNew.Properties.Items.Add(itm1001 & " " & i)
                cbPersonAccessModeLevelNew.Properties.Items.Add(itm1001 & " " & i)
                cbPersonAccessPINLevelNew.Properties.Items.Add(itm1001 & " " & i)
                cbPersonAntipassbackLevelNew.Properties.Items.Add(itm1001 & " " & i)
                cbPersonAntipassbackModeLevelNew.Properties.Items.Add(itm1001 & " " & i)
                cbPersonArmDisarmLevelNew.Properties.Items.Add(itm1001 & " " & i)
                cbPersonVisitorLevelNew.Properties.Items.Add(itm1001 & " " & i)
                i += 1
            Loop Until i >= 6
            ' Index 3 selects the entry ending in " 3", the fourth of the six, as the default
            ' level for every list.
            cbPersonAccessLevelNew.SelectedIndex = 3 : cbPersonAccessModeLevelNew.SelectedIndex = 3
            cbPersonAccessPINLevelNew.SelectedIndex = 3 : cbPersonAntipassbackLevelNew.SelectedIndex = 3
            cbPersonAntipassbackModeLevelNew.SelectedIndex = 3 : cbPersonArmDisarmLevelNew.SelectedIndex = 3
            cbPersonVisitorLevelNew.SelectedIndex = 3

            ' Card slot 1 starts switched on, with its card type, number, password, five access
            ' right boxes, dates, mode, output group and credit controls enabled.
            ceAccessCardEnable1New.Checked = True
            cbPersonCardType1New.Enabled = True : tbPersonCardNo1New.Enabled = True : tbPersonPassword1New.Enabled = True
            cbAccessRight11New.Enabled = True : cbAccessRight12New.Enabled = True : cbAccessRight13New.Enabled = True
            cbAccessRight14New.Enabled = True : cbAccessRight15New.Enabled = True
            ceEnrollmentDate1New.Enabled = True : ceExpirationDate1New.Enabled = True
            cePersonCardMode1New.Enabled = True : cePersonOutputGroup1New.Enabled = True : cePersonCredit1New.Enabled = True
        Else
            ' The edit controls have four level lists, with no mode or PIN level variants,
            ' compared with seven on the New controls.
            cbPersonAccessLevel.Properties.Items.Clear()
            cbPersonAntipassbackLevel.Properties.Items.Clear()
            cbPersonArmDisarmLevel.Properties.Items.Clear()
            cbPersonVisitorLevel.Properties.Items.Clear()
            ' Same six-pass loop as the New branch, giving entries ending in " 0" to " 5".
            i = 0
            Do
                cbPersonAccessLevel.Properties.Items.Add(itm1001 & " " & i)
                cbPersonAntipassbackLevel.Properties.Items.Add(itm1001 & " " & i)
                cbPersonArmDisarmLevel.Properties.Items.Add(itm1001 & " " & i)
                cbPersonVisitorLevel.Properties.Items.Add(itm1001 & " " & i)
                i += 1
            Loop Until i >= 6
            ' Index 3 again selects the entry ending in " 3" as the default.
            cbPersonAccessLevel.SelectedIndex = 3
            cbPersonAntipassbackLevel.SelectedIndex = 3
            cbPersonArmDisarmLevel.SelectedIndex = 3
            cbPersonVisitorLevel.SelectedIndex = 3

            ' Edit slot 1 offers three access right combos plus grdAccessRightList1, unlike the
            ' five combos of the New slot.
            ceAccessCardEnable1.Checked = True
            cbPersonCardType1.Enabled = True : tbPersonCardNo1.Enabled = True : tbPersonPassword1.Enabled = True
            cbAccessRight11.Enabled = True : cbAccessRight12.Enabled = True : cbAccessRight13.Enabled = True
            grdAccessRightList1.Enabled = True
            ceEnrollmentDate1.Enabled = True : ceExpirationDate1.Enabled = True
            cePersonCredit1.Enabled = True : cePersonCardMode1.Enabled = True : cePersonOutputGroup1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads company names for the person company box. A user whose first allowed entry is "ALL"
    ''' sees every company after a blank choice; anyone else sees only the companies named in
    ''' gUserAuthCompanyList.
    ''' </summary>
    Private Sub setCompanyData(ByVal paType As String)

        Dim sql As String = ""
        Dim oleDRList As OleDb.OleDbDataReader
        Dim i, j As Integer

        ' DISTINCT lists each company name once, and ORDER BY makes the combo alphabetical in the
        ' order the database sorts.
        sql = "SELECT DISTINCT CompanyName FROM Data_Company ORDER BY CompanyName"
        oleDRList = cmdExcuteReader(sql)
        If paType = "New" Then
            cbPersonCompanyNew.Properties.Items.Clear()
            ' gUserAuthCompanyList(0) is read without a count check, so the list needs at least
            ' one entry. In the "ALL" case a blank first item lets the company be left unset.
            If gUserAuthCompanyList(0) = "ALL" Then
                cbPersonCompanyNew.Properties.Items.Add("")
                While oleDRList.Read
                    cbPersonCompanyNew.Properties.Items.Add(oleDRList("CompanyName").ToString)
                End While
            Else
                ' Each row is compared with every allowed name by plain string equality, and no
                ' blank item is added, so the first entry is a real company. Example: allowed
                ' {"Beta","Alpha"} with table rows Alpha, Beta, Gamma gives Alpha then Beta, in
                ' query order.
                While oleDRList.Read
                    For i = 0 To gUserAuthCompanyList.Count - 1
                        If gUserAuthCompanyList(i) = oleDRList("CompanyName").ToString Then
                            cbPersonCompanyNew.Properties.Items.Add(oleDRList("CompanyName").ToString)
                        End If
                    Next
                End While
            End If
        Else
            ' The edit branch mirrors the New branch against cbPersonCompany, using j as its
            ' counter.
            cbPersonCompany.Properties.Items.Clear()
            If gUserAuthCompanyList(0) = "ALL" Then
                cbPersonCompany.Properties.Items.Add("")
                While oleDRList.Read
                    cbPersonCompany.Properties.Items.Add(oleDRList("CompanyName").ToString)
                End While
            Else
                While oleDRList.Read
                    For j = 0 To gUserAuthCompanyList.Count - 1
                        If gUserAuthCompanyList(j) = oleDRList("CompanyName").ToString Then
                            cbPersonCompany.Properties.Items.Add(oleDRList("CompanyName").ToString)
                        End If
                    Next
                End While
            End If
        End If
        ' The reader is closed once after either branch, before the next filler opens its own
        ' reader.
        oleDRList.Close()

    End Sub

    ''' <summary>
    ''' Department names are not filtered by user rights: every distinct name is offered, in sorted
    ''' order.
    ''' </summary>
    Private Sub setDepartmentData(ByVal paType As String)

        Dim sql As String = ""
        Dim oleDRList As OleDb.OleDbDataReader

        sql = "SELECT DISTINCT DepartmentName FROM Data_Department ORDER BY DepartmentName"

        oleDRList = cmdExcuteReader(sql)
        If paType = "New" Then
            ' A blank first item lets the department be left empty; it is added after Clear so
            ' each call starts fresh.
            cbPersonDepartmentNew.Properties.Items.Clear() : cbPersonDepartmentNew.Properties.Items.Add("")
            While oleDRList.Read
                cbPersonDepartmentNew.Properties.Items.Add(oleDRList("DepartmentName").ToString)
            End While
        Else
            ' The edit branch does the same for cbPersonDepartment.
            cbPersonDepartment.Properties.Items.Clear() : cbPersonDepartment.Properties.Items.Add("")
            While oleDRList.Read
                cbPersonDepartment.Properties.Items.Add(oleDRList("DepartmentName").ToString)
            End While
        End If
        oleDRList.Close()

    End Sub

    ''' <summary>
    ''' Title names are loaded the same way as departments, with a blank first choice and no rights
    ''' filter.
    ''' </summary>
    Private Sub setTitleData(ByVal paType As String)

        Dim sql As String = ""
        Dim oleDRList As OleDb.OleDbDataReader

        sql = "SELECT DISTINCT TitleName FROM Data_Title ORDER BY TitleName"
        oleDRList = cmdExcuteReader(sql)
        If paType = "New" Then
            ' Clearing and then adding the blank item keeps exactly one empty entry at index 0
            ' across repeated calls.
            cbPersonTitleNew.Properties.Items.Clear() : cbPersonTitleNew.Properties.Items.Add("")
            While oleDRList.Read
                cbPersonTitleNew.Properties.Items.Add(oleDRList("TitleName").ToString)
            End While
        Else
            cbPersonTitle.Properties.Items.Clear() : cbPersonTitle.Properties.Items.Add("")
            While oleDRList.Read
                cbPersonTitle.Properties.Items.Add(oleDRList("TitleName").ToString)
            End While
        End If
        ' Closed after the branch so the shared connection is free for the access right query that
        ' follows in InitPersonData.
        oleDRList.Close()

    End Sub

    ''' <summary>
    ''' Needs no database. Each of the three card slots gets the same seven card types, itm0050 to
    ''' itm0056, with the first one selected.
    ''' </summary>
    Private Sub setPersonCardType(ByVal paType As String)

        If paType = "New" Then
            With cbPersonCardType1New.Properties.Items
                .Clear()
                .Add(itm0050)
                .Add(itm0051)
                .Add(itm0052)
                .Add(itm0053)
                .Add(itm0054)
                .Add(itm0055)
                .Add(itm0056)
            End With
            ' Selecting index 0 leaves each slot at itm0050 until the user changes it.
            cbPersonCardType1New.SelectedIndex = 0

            With cbPersonCardType2New.Properties.Items
                .Clear()
                .Add(itm0050)
                .Add(itm0051)
                .Add(itm0052)
                .Add(itm0053)
                .Add(itm0054)
                .Add(itm0055)
                .Add(itm0056)
            End With
            cbPersonCardType2New.SelectedIndex = 0

            With cbPersonCardType3New.Properties.Items
                .Clear()
                .Add(itm0050)
                .Add(itm0051)
                .Add(itm0052)
                .Add(itm0053)
                .Add(itm0054)
                .Add(itm0055)
                .Add(itm0056)
            End With
            cbPersonCardType3New.SelectedIndex = 0

        Else
            ' The edit branch fills the three edit card type combos in the same way.
            With cbPersonCardType1.Properties.Items
                .Clear()
                .Add(itm0050)
                .Add(itm0051)
                .Add(itm0052)
                .Add(itm0053)
                .Add(itm0054)
                .Add(itm0055)
                .Add(itm0056)
            End With
            cbPersonCardType1.SelectedIndex = 0

            With cbPersonCardType2.Properties.Items
                .Clear()
                .Add(itm0050)
                .Add(itm0051)
                .Add(itm0052)
                .Add(itm0053)
                .Add(itm0054)
                .Add(itm0055)
                .Add(itm0056)
            End With
            cbPersonCardType2.SelectedIndex = 0

            With cbPersonCardType3.Properties.Items
                .Clear()
                .Add(itm0050)
                .Add(itm0051)
                .Add(itm0052)
                .Add(itm0053)
                .Add(itm0054)
                .Add(itm0055)
                .Add(itm0056)
            End With
            cbPersonCardType3.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Each of the three card slots gets the two card modes itm0011 and itm0012, with the first one
    ''' selected.
    ''' </summary>
    Private Sub setPersonCardMode(ByVal paType As String)

        If paType = "New" Then
            With cbPersonCardMode1New.Properties.Items
                .Clear()
                .Add(itm0011)
                .Add(itm0012)
            End With
            cbPersonCardMode1New.SelectedIndex = 0

            With cbPersonCardMode2New.Properties.Items
                .Clear()
                .Add(itm0011)
                .Add(itm0012)
            End With
            cbPersonCardMode2New.SelectedIndex = 0

            With cbPersonCardMode3New.Properties.Items
                .Clear()
                .Add(itm0011)
                .Add(itm0012)
            End With
            cbPersonCardMode3New.SelectedIndex = 0

        Else
            ' The edit branch mirrors the New branch for the three edit card mode combos.
            With cbPersonCardMode1.Properties.Items
                .Clear()
                .Add(itm0011)
                .Add(itm0012)
            End With
            cbPersonCardMode1.SelectedIndex = 0

            With cbPersonCardMode2.Properties.Items
                .Clear()
                .Add(itm0011)
                .Add(itm0012)
            End With
            cbPersonCardMode2.SelectedIndex = 0

            With cbPersonCardMode3.Properties.Items
                .Clear()
                .Add(itm0011)
                .Add(itm0012)
            End With
            cbPersonCardMode3.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Fills every access right combo used by the batch, import and person editors from
    ''' Data_AccessRight_Master. Only names the user is permitted to see are added.
    ''' </summary>
    Private Sub setAccessRightData(ByVal paType As String)

        Dim isChecked As Boolean
        Dim sql As String = ""
        Dim oleDRList As OleDb.OleDbDataReader
        Dim i, j As Integer

        ' The batch and import lists are cleared whatever paType is, so both the New and the edit
        ' call rebuild them.
        cbeBatchModiCHRAccessRight.Properties.Items.Clear()
        cbeBatchCHRAccessRight.Properties.Items.Clear()
        cbImportCHRAccessRight.Properties.Items.Clear()
        cbeBatchModiAccessRight1.Properties.Items.Clear()
        cbeBatchModiAccessRight2.Properties.Items.Clear()
        cbeBatchModiAccessRight3.Properties.Items.Clear()
        cbeBatchModiAccessRight4.Properties.Items.Clear()
        cbeBatchModiAccessRight5.Properties.Items.Clear()
        ' A blank leading item goes into every batch list except cbImportCHRAccessRight and
        ' cbeBatchModiAccessRight1, so those two start with the first permitted access right.
        cbeBatchModiCHRAccessRight.Properties.Items.Add("")
        cbeBatchCHRAccessRight.Properties.Items.Add("")
        cbeBatchModiAccessRight2.Properties.Items.Add("")
        cbeBatchModiAccessRight3.Properties.Items.Add("")
        cbeBatchModiAccessRight4.Properties.Items.Add("")
        cbeBatchModiAccessRight5.Properties.Items.Add("")
        ' The New controls have three slots of five combos (15 lists); the edit controls have
        ' three slots of three (9 lists). Each gets a blank first item.
        If paType = "New" Then
            cbAccessRight11New.Properties.Items.Clear() : cbAccessRight12New.Properties.Items.Clear()
            cbAccessRight13New.Properties.Items.Clear() : cbAccessRight14New.Properties.Items.Clear()
            cbAccessRight15New.Properties.Items.Clear()
            cbAccessRight21New.Properties.Items.Clear() : cbAccessRight22New.Properties.Items.Clear()
            cbAccessRight23New.Properties.Items.Clear() : cbAccessRight24New.Properties.Items.Clear()
            cbAccessRight25New.Properties.Items.Clear()
            cbAccessRight31New.Properties.Items.Clear() : cbAccessRight32New.Properties.Items.Clear()
            cbAccessRight33New.Properties.Items.Clear() : cbAccessRight34New.Properties.Items.Clear()
            cbAccessRight35New.Properties.Items.Clear()

            cbAccessRight11New.Properties.Items.Add("") : cbAccessRight12New.Properties.Items.Add("")
            cbAccessRight13New.Properties.Items.Add("") : cbAccessRight14New.Properties.Items.Add("")
            cbAccessRight15New.Properties.Items.Add("")
            cbAccessRight21New.Properties.Items.Add("") : cbAccessRight22New.Properties.Items.Add("")
            cbAccessRight23New.Properties.Items.Add("") : cbAccessRight24New.Properties.Items.Add("")
            cbAccessRight25New.Properties.Items.Add("")
            cbAccessRight31New.Properties.Items.Add("") : cbAccessRight32New.Properties.Items.Add("")
            cbAccessRight33New.Properties.Items.Add("") : cbAccessRight34New.Properties.Items.Add("")
            cbAccessRight35New.Properties.Items.Add("")
        Else
            cbAccessRight11.Properties.Items.Clear() : cbAccessRight12.Properties.Items.Clear()
            cbAccessRight13.Properties.Items.Clear()
            cbAccessRight21.Properties.Items.Clear() : cbAccessRight22.Properties.Items.Clear()
            cbAccessRight23.Properties.Items.Clear()
            cbAccessRight31.Properties.Items.Clear() : cbAccessRight32.Properties.Items.Clear()
            cbAccessRight33.Properties.Items.Clear()

            cbAccessRight11.Properties.Items.Add("") : cbAccessRight12.Properties.Items.Add("")
            cbAccessRight13.Properties.Items.Add("")
            cbAccessRight21.Properties.Items.Add("") : cbAccessRight22.Properties.Items.Add("")
            cbAccessRight23.Properties.Items.Add("")
            cbAccessRight31.Properties.Items.Add("") : cbAccessRight32.Properties.Items.Add("")
            cbAccessRight33.Properties.Items.Add("")
        End If
        isChecked = False

        ' Every column is selected, but only AccessRightName is read. The sort order decides the
        ' order of entries in every list.
        sql = "SELECT * FROM Data_AccessRight_Master ORDER BY AccessRightName"
        oleDRList = cmdExcuteReader(sql)

        Do While oleDRList.Read
            If paType = "New" Then
                ' Per row: a first entry of "ALL" admits every row. Otherwise isChecked is reset
                ' to False and set to True if any entry equals the name. Example: allowed {"Lab"}
                ' with rows Garage and Lab adds only Lab.
                If gUserAuthAccessRightList(0) = "ALL" Then
                    isChecked = True
                Else
                    isChecked = False
                    For i = 0 To gUserAuthAccessRightList.Count - 1
                        If gUserAuthAccessRightList(i) = oleDRList("AccessRightName").ToString Then
                            isChecked = True
                        End If
                    Next
                End If
                ' A permitted name goes into all the batch and import lists and all fifteen New
                ' slot combos at once, so they stay in step.
                If isChecked = True Then
                    cbeBatchModiCHRAccessRight.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchCHRAccessRight.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbImportCHRAccessRight.Properties.Items.Add(oleDRList("AccessRightName").ToString)

                    cbeBatchModiAccessRight1.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight2.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight3.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight4.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight5.Properties.Items.Add(oleDRList("AccessRightName").ToString)

                    cbAccessRight11New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight12New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight13New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight14New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight15New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight21New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight22New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight23New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight24New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight25New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight31New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight32New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight33New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight34New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight35New.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                End If

                ' This is set on every row read, so after the first permitted row, index 0 is that
                ' access right. If the query returns no rows, it is never assigned.
                cbImportCHRAccessRight.SelectedIndex = 0
            Else
                ' The edit branch applies the same permission test, with j as its counter.
                If gUserAuthAccessRightList(0) = "ALL" Then
                    isChecked = True
                Else
                    isChecked = False
                    For j = 0 To gUserAuthAccessRightList.Count - 1
                        If gUserAuthAccessRightList(j) = oleDRList("AccessRightName").ToString Then
                            isChecked = True
                        End If
                    Next
                End If
                ' A permitted name goes into the shared batch and import lists and the nine edit
                ' slot combos.
                If isChecked = True Then
                    cbeBatchModiCHRAccessRight.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchCHRAccessRight.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbImportCHRAccessRight.Properties.Items.Add(oleDRList("AccessRightName").ToString)

                    cbeBatchModiAccessRight1.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight2.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight3.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight4.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbeBatchModiAccessRight5.Properties.Items.Add(oleDRList("AccessRightName").ToString)

                    cbAccessRight11.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight12.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight13.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight21.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight22.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight23.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight31.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight32.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                    cbAccessRight33.Properties.Items.Add(oleDRList("AccessRightName").ToString)
                End If

                cbImportCHRAccessRight.SelectedIndex = 0
            End If

        Loop
        ' Closed after the loop so the output group query can open its own reader.
        oleDRList.Close()

    End Sub

    ''' <summary>
    ''' Loads the output group names into the three card slot combos, each with a blank first
    ''' choice, and selects that blank.
    ''' </summary>
    Private Sub setOutputGroupData(ByVal paType As String)

        Dim sql As String = ""
        Dim oleDRList As OleDb.OleDbDataReader

        If paType = "New" Then
            ' Clearing and adding the blank item first means index 0 exists even when the query
            ' returns nothing.
            cbPersonOutputGroup1New.Properties.Items.Clear() : cbPersonOutputGroup2New.Properties.Items.Clear() : cbPersonOutputGroup3New.Properties.Items.Clear()
            cbPersonOutputGroup1New.Properties.Items.Add("") : cbPersonOutputGroup2New.Properties.Items.Add("") : cbPersonOutputGroup3New.Properties.Items.Add("")
        Else
            cbPersonOutputGroup1.Properties.Items.Clear() : cbPersonOutputGroup2.Properties.Items.Clear() : cbPersonOutputGroup3.Properties.Items.Clear()
            cbPersonOutputGroup1.Properties.Items.Add("") : cbPersonOutputGroup2.Properties.Items.Add("") : cbPersonOutputGroup3.Properties.Items.Add("")
        End If

        ' The SQL is built in two parts, and the ORDER BY clause sorts the groups by name.
        sql = "SELECT * FROM System_Device_Output_Group_Code"
        sql &= " ORDER BY OutputGroupName"
        oleDRList = cmdExcuteReader(sql)
        ' HasRows skips the read loop for an empty table, leaving only the blank item in each
        ' list.
        If oleDRList.HasRows Then
            While oleDRList.Read
                If paType = "New" Then
                    cbPersonOutputGroup1New.Properties.Items.Add(oleDRList("OutputGroupName").ToString)
                    cbPersonOutputGroup2New.Properties.Items.Add(oleDRList("OutputGroupName").ToString)
                    cbPersonOutputGroup3New.Properties.Items.Add(oleDRList("OutputGroupName").ToString)
                Else
                    cbPersonOutputGroup1.Properties.Items.Add(oleDRList("OutputGroupName").ToString)
                    cbPersonOutputGroup2.Properties.Items.Add(oleDRList("OutputGroupName").ToString)
                    cbPersonOutputGroup3.Properties.Items.Add(oleDRList("OutputGroupName").ToString)
                End If
            End While
        End If
        ' The reader is closed before the selection is set, so any selection-change handlers run
        ' with no open reader from this method.
        oleDRList.Close()
        ' Index 0 is the blank item added above, so each slot starts with no output group chosen.
        If paType = "New" Then
            cbPersonOutputGroup1New.SelectedIndex = 0 : cbPersonOutputGroup2New.SelectedIndex = 0 : cbPersonOutputGroup3New.SelectedIndex = 0
        Else
            cbPersonOutputGroup1.SelectedIndex = 0 : cbPersonOutputGroup2.SelectedIndex = 0 : cbPersonOutputGroup3.SelectedIndex = 0
        End If

    End Sub

#End Region

End Class
