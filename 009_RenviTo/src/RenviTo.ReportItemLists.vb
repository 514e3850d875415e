' Fills the filter controls and result grids of four report screens on this form: event,
' cardholder, accessible/allowed, and application logon/logoff with cardholder management logs.
' Each Load method shows the wait cursor, resets its text and date fields, fills check lists and
' combo boxes from fixed text arrays and from lookup queries run through
' DatabaseHelper.cmdExcuteReader, then restores the default cursor. Area, floor, company and
' access right lists are narrowed with the UserAdministrativeAuthority lists unless their first
' entry is "ALL". The methods share nothing but the form's controls and those global lists, so
' they can be called in any order.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.LookAndFeel
Imports CyteTecon

Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Event Report"

    ''' <summary>
    ''' Resets the event report filters to the whole of today (00:00:00 to 23:59:59). It rebuilds
    ''' the event check list from the fixed event text arrays, then fills the area, floor, company,
    ''' department and database combos from the database.
    ''' </summary>
    Private Sub LoadEventReportItemList()
        Dim rd, rdFloor As OleDbDataReader
        Dim i As Integer = 0
        Dim SqlCom As String = ""
        ' Cursor change
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Start DateTime field initialization
        dtEvtReportStartDate.DateTime = Now.Date
        teEvtReportStartTime.Text = "00:00:00"
        ' End DateTime field initialization
        dtEvtReportEndDate.DateTime = Now.Date
        teEvtReportEndTime.Text = "23:59:59"
        ' Report type initialization
        rgEventListOption.Properties.Items(0).Description = itm0701
        rgEventListOption.Properties.Items(1).Description = itm0702
        ' Index 1 selects the option whose text is itm0702, so the second list option is the
        ' default each time the screen loads.
        rgEventListOption.SelectedIndex = 1
        ' Reset first
        clbEvtReportEventList.Items.Clear()
        ' Load All Event Report Item List
        clbEvtReportEventList.BeginUpdate()
        ' Add CheckAll
        clbEvtReportEventList.Items.Add(citAll)

        ' Set Report Event
        For i = 0 To 42
            ' Check list item 0 is citAll, so check list item k for k from 1 to 43 holds itmre(k -
            ' 1).
            clbEvtReportEventList.Items.Add(itmre(i))
        Next

        ' Set ReaderAll Event 
        For i = 48 To 49
            ' Only itmre(48) and itmre(49) are added here, so itmre indexes 43 to 47 never reach
            ' the list; they become check list items 44 and 45.
            clbEvtReportEventList.Items.Add(itmre(i))
        Next

        ' Set Intrusion Panel Event
        For i = 0 To 7
            ' The eight intrusion panel texts become check list items 46 to 53.
            clbEvtReportEventList.Items.Add(itmie4(i))
        Next

        ' Set Intrusion Area Event
        For i = 0 To 1
            ' These two texts become items 54 and 55, giving 56 items in all with citAll.
            clbEvtReportEventList.Items.Add(itmie2(i))
        Next
        clbEvtReportEventList.EndUpdate()
        ' Only item 0 is checked by this line, after EndUpdate, so the list is complete before the
        ' check state changes.
        clbEvtReportEventList.Items(0).CheckState = CheckState.Checked

        ' Load Area 
        cbeEvtReportArea.Properties.Items.Clear()
        SqlCom = "SELECT AreaName FROM Data_Area ORDER BY AreaName"

        ' When the reader is Nothing the area combo stays empty and its selection is not set.
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            Dim areaInfo As String
            ' Only entry 0 is tested for "ALL", so the authority list must hold at least one entry
            ' or this index fails.
            If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                ' Unrestricted users get a blank first entry, which SelectedIndex 0 later selects.
                ' Restricted users get no blank, so their first permitted area is preselected.
                cbeEvtReportArea.Properties.Items.Add("")

                While rd.Read()
                    cbeEvtReportArea.Properties.Items.Add(rd(0).ToString())

                End While
                ' itm1003 is appended after every database area name and is offered only to
                ' unrestricted users.
                cbeEvtReportArea.Properties.Items.Add(itm1003)
            Else
                While rd.Read()
                    For i = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        areaInfo = UserAdministrativeAuthority.gUserAuthAreaList(i)
                        ' Each authority entry is "area || floor", split on " || ". Field 0 is
                        ' compared with the area name here, and the rest with the floor below.
                        Dim str1 As String() = areaInfo.Split(New String() {" || "}, 2, StringSplitOptions.None)
                        ' An area that matches several authority entries is added only once, on
                        ' its first match.
                        If (str1(0) = rd(0).ToString()) Then
                            cbeEvtReportArea.Properties.Items.Add(rd(0).ToString())
                            Exit For
                        End If
                    Next
                End While
            End If
            rd.Close()
            cbeEvtReportArea.SelectedIndex = 0
        End If

        'Add items into the floor combo box
        cbeEvtReportFloor.Properties.Items.Clear()
        ' The blank floor entry is added for every user before the query runs, unlike the area
        ' combo, where only unrestricted users get it.
        cbeEvtReportFloor.Properties.Items.Add("")
        SqlCom = "SELECT Floor FROM Data_AreaFloor ORDER BY Floor"

        rdFloor = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rdFloor IsNot Nothing Then
            Dim areaInfo As String
            ' Floor access is decided by the area authority list; no separate floor list is
            ' consulted.
            If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                While rdFloor.Read()
                    cbeEvtReportFloor.Properties.Items.Add(rdFloor(0).ToString())
                End While
                cbeEvtReportFloor.Properties.Items.Add(itm1003)
            Else
                While rdFloor.Read()
                    ' Example: the entry "Lobby || 3F" splits into {"Lobby", "3F"} and admits area
                    ' "Lobby" and floor "3F". A bare "Lobby" splits to one field, so it admits the
                    ' area but no floor. With a count of 2, "A || B || C" gives {"A", "B || C"},
                    ' so the floor must equal "B || C" exactly.
                    For i = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        areaInfo = UserAdministrativeAuthority.gUserAuthAreaList(i)
                        Dim str2 As String() = areaInfo.Split(New String() {" || "}, 2, StringSplitOptions.None)
                        ' Floors are matched on the part after " || " of each authority entry. A
                        ' floor shared by several entries is added only once per row.
                        If (str2.Length > 1 AndAlso str2(1) = rdFloor(0).ToString()) Then
                            cbeEvtReportFloor.Properties.Items.Add(rdFloor(0).ToString())
                            Exit For
                        End If
                    Next
                End While
            End If
            rdFloor.Close()
            ' Index 0 is always the blank entry here, so no floor is preselected for any user.
            cbeEvtReportFloor.SelectedIndex = 0
        End If

        ' Load Company
        cbeEvtReportCompany.Properties.Items.Clear()
        cbeEvtReportCompany.Properties.Items.Add("")
        SqlCom = "SELECT CompanyName FROM Data_Company ORDER BY CompanyName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            ' No Exit For follows the match, so a company named by two authority entries is added
            ' twice.
            If UserAdministrativeAuthority.gUserAuthCompanyList(0) = "ALL" Then
                While rd.Read()
                    cbeEvtReportCompany.Properties.Items.Add(rd(0).ToString())
                End While

            Else
                While rd.Read()
                    For i = 0 To UserAdministrativeAuthority.gUserAuthCompanyList.Count - 1
                        ' The column is read by name here and by ordinal in the "ALL" branch; both
                        ' address CompanyName, the only selected column.
                        If (UserAdministrativeAuthority.gUserAuthCompanyList(i) = rd("CompanyName").ToString()) Then
                            cbeEvtReportCompany.Properties.Items.Add(rd("CompanyName").ToString())
                        End If
                    Next
                End While
            End If
            rd.Close()
        End If
        ' This is set even when the reader is Nothing, because the blank entry added above keeps
        ' index 0 valid.
        cbeEvtReportCompany.SelectedIndex = 0

        ' Load Department
        cbeEvtReportDepartment.Properties.Items.Clear()
        cbeEvtReportDepartment.Properties.Items.Add("")
        SqlCom = "SELECT DepartmentName FROM Data_Department ORDER BY DepartmentName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            ' Departments are not filtered by any authority list; every user sees every
            ' department.
            While rd.Read()
                cbeEvtReportDepartment.Properties.Items.Add(rd(0).ToString())
            End While
            rd.Close()
        End If
        cbeEvtReportDepartment.SelectedIndex = 0

        ' CardNo field initialization
        teEvtReportCardNo.Text = ""
        ' CardHolderName field initialization
        teEvtReportCardHolderName.Text = ""

        ' Database List
        cbeDatabaseList.Properties.Items.Clear()
        ' Reads the SQL Server catalog to list every database except the four system ones, sorted
        ' by name.
        SqlCom = "SELECT name FROM master.dbo.sysdatabases WHERE name NOT IN ('master', 'tempdb', 'model', 'msdb') ORDER BY NAME"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            While rd.Read()
                cbeDatabaseList.Properties.Items.Add(rd(0).ToString())
            End While
            rd.Close()
        End If
        ' Selects the current database by its text rather than by index, so the listed order does
        ' not matter.
        cbeDatabaseList.Text = Common.gDatabaseName
        ' Cursor change
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

#End Region

#Region "CardHolder Report"

    ''' <summary>
    ''' Resets the cardholder report filters to empty text and today's dates with both date ranges
    ''' switched off. It fills the company, department and access right lists, narrowing company and
    ''' access right to the user's authority entries.
    ''' </summary>
    Private Sub LoadCardHolderReportItemList()
        Dim rd As OleDbDataReader
        Dim i As Integer = 0
        Dim SqlCom As String = ""
        ' Cursor change
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Filter ID field initialization
        teCHReportID.Text = ""
        ' Filter Name field initialization
        teCHReportName.Text = ""
        ' Filter CardNo field initialization
        teCHReportCardNo.Text = ""

        ' Range control initialization
        rgpCHReportOption.Properties.Items(0).Description = itm0401
        rgpCHReportOption.Properties.Items(1).Description = itm0402
        ' The option group has at least three items; each is labelled from its own text constant.
        rgpCHReportOption.Properties.Items(2).Description = itm0403

        ' Company Info
        cbeCHReportCompany.Properties.Items.Clear()

        ' As in the event report, only unrestricted users get a blank first company entry, and the
        ' selection is set only when the reader was returned.
        SqlCom = "SELECT CompanyName FROM Data_Company ORDER BY CompanyName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            If UserAdministrativeAuthority.gUserAuthCompanyList(0) = "ALL" Then
                cbeCHReportCompany.Properties.Items.Add("")

                While rd.Read()
                    cbeCHReportCompany.Properties.Items.Add(rd(0).ToString())
                End While
            Else
                While rd.Read()
                    For i = 0 To UserAdministrativeAuthority.gUserAuthCompanyList.Count - 1
                        If (UserAdministrativeAuthority.gUserAuthCompanyList(i) = rd("CompanyName").ToString()) Then
                            cbeCHReportCompany.Properties.Items.Add(rd("CompanyName").ToString())
                        End If
                    Next
                End While
            End If
            rd.Close()
            cbeCHReportCompany.SelectedIndex = 0
        End If
        ' Department Info
        cbeCHReportDepartment.Properties.Items.Clear()
        cbeCHReportDepartment.Properties.Items.Add("")
        SqlCom = "SELECT DepartmentName FROM Data_Department ORDER BY DepartmentName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            While rd.Read()
                cbeCHReportDepartment.Properties.Items.Add(rd(0).ToString())
            End While
            rd.Close()
        End If
        cbeCHReportDepartment.SelectedIndex = 0

        ' Filter AccessRight Combobox initialization
        clbCHReportAccessRight.Items.Clear()
        ' BeginUpdate runs before the query and EndUpdate after CheckAll, so filling and checking
        ' the list repaint it once.
        clbCHReportAccessRight.BeginUpdate()
        SqlCom = "SELECT AccessRightName FROM Data_AccessRight_Master ORDER BY AccessRightName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            ' Item 0 is citAll for every user. A restricted user sees just the access rights whose
            ' names match an authority entry exactly.
            If UserAdministrativeAuthority.gUserAuthAccessRightList(0) = "ALL" Then
                clbCHReportAccessRight.Items.Add(citAll)
                While rd.Read()
                    clbCHReportAccessRight.Items.Add(rd(0).ToString())
                End While
                rd.Close()
            Else
                clbCHReportAccessRight.Items.Add(citAll)
                While rd.Read()
                    For i = 0 To UserAdministrativeAuthority.gUserAuthAccessRightList.Count - 1
                        ' No Exit For here either: an access right named by two authority entries
                        ' appears twice in the list.
                        If (UserAdministrativeAuthority.gUserAuthAccessRightList(i) = rd("AccessRightName").ToString()) Then
                            clbCHReportAccessRight.Items.Add(rd(0).ToString())
                        End If
                    Next
                End While
                rd.Close()
            End If
        End If
        ' Every item is checked, citAll included, so by default the report covers all listed
        ' access rights.
        clbCHReportAccessRight.CheckAll()
        clbCHReportAccessRight.EndUpdate()

        ' Filter ExpirationChecked initialization
        ceCHReportRegistration.Checked = False
        ' Both date-range switches start off, and the four date editors below are disabled to
        ' match.
        ceCHReportExpiration.Checked = False
        ' Filter from to date control initialization
        deCHReportRegStart.Enabled = False
        deCHReportRegEnd.Enabled = False
        deCHReportExpStart.Enabled = False
        deCHReportExpEnd.Enabled = False
        ' All four range dates are reset to today, so enabling a range later starts from today's
        ' date rather than from a value left over from an earlier load.
        deCHReportRegStart.DateTime = Now.Date
        deCHReportRegEnd.DateTime = Now.Date
        deCHReportExpStart.DateTime = Now.Date
        deCHReportExpEnd.DateTime = Now.Date

        ' Cursor change
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

#End Region

#Region "Accessible / Allowed Report"

    ''' <summary>
    ''' Resets the accessible/allowed report filters and fills the company, department, area and
    ''' floor combos by the same authority rules as the other reports. It then sets the captions and
    ''' visibility of the result grid's ten columns.
    ''' </summary>
    Private Sub LoadAccessibleAllowedReportItemList()
        Dim rd As OleDbDataReader
        Dim i As Integer = 0
        Dim SqlCom As String = ""
        ' Cursor change
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Filter ID field initialization
        teAAReportID.Text = ""
        ' Filter Name field initialization
        teAAReportName.Text = ""
        ' Filter CardNo field initialization
        teAAReportCardNo.Text = ""

        ' Range control initialization
        rgpAAReportOption.Properties.Items(0).Description = itm0501
        rgpAAReportOption.Properties.Items(1).Description = itm0502

        ' Company Info
        cbeAAReportCompany.Properties.Items.Clear()
        SqlCom = "SELECT CompanyName FROM Data_Company ORDER BY CompanyName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            ' Unrestricted users get a blank first entry, so nothing is preselected; restricted
            ' users start with their first permitted company selected.
            If UserAdministrativeAuthority.gUserAuthCompanyList(0) = "ALL" Then
                cbeAAReportCompany.Properties.Items.Add("")

                While rd.Read()
                    cbeAAReportCompany.Properties.Items.Add(rd(0).ToString())
                End While
            Else
                While rd.Read()
                    For i = 0 To UserAdministrativeAuthority.gUserAuthCompanyList.Count - 1
                        If (UserAdministrativeAuthority.gUserAuthCompanyList(i) = rd("CompanyName").ToString()) Then
                            cbeAAReportCompany.Properties.Items.Add(rd("CompanyName").ToString())
                        End If
                    Next
                End While
            End If
            rd.Close()
            cbeAAReportCompany.SelectedIndex = 0
        End If
        ' Department Info
        cbeAAReportDepartment.Properties.Items.Clear()
        cbeAAReportDepartment.Properties.Items.Add("")
        SqlCom = "SELECT DepartmentName FROM Data_Department ORDER BY DepartmentName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            While rd.Read()
                cbeAAReportDepartment.Properties.Items.Add(rd(0).ToString())
            End While
            rd.Close()
        End If
        cbeAAReportDepartment.SelectedIndex = 0
        ' Load Area 
        cbeAAReportArea.Properties.Items.Clear()
        SqlCom = "SELECT AreaName FROM Data_Area ORDER BY AreaName"
        rd = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rd IsNot Nothing Then
            Dim areaInfo As String
            ' Area entries follow the event report's rules: a blank entry and itm1003 only for
            ' "ALL", otherwise matching on the part before " || ".
            If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                cbeAAReportArea.Properties.Items.Add("")

                While rd.Read()
                    cbeAAReportArea.Properties.Items.Add(rd(0).ToString())

                End While
                cbeAAReportArea.Properties.Items.Add(itm1003)
            Else
                While rd.Read()
                    For i = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        areaInfo = UserAdministrativeAuthority.gUserAuthAreaList(i)
                        Dim str1 As String() = areaInfo.Split(New String() {" || "}, 2, StringSplitOptions.None)
                        If (str1(0) = rd(0).ToString()) Then
                            cbeAAReportArea.Properties.Items.Add(rd(0).ToString())
                            Exit For
                        End If
                    Next
                End While
            End If
            rd.Close()
            cbeAAReportArea.SelectedIndex = 0
        End If
        'Add items into the floor combo box
        Dim rdFloor As OleDbDataReader
        cbeAAReportFloor.Properties.Items.Clear()
        ' As in the event report, the blank floor entry is added for every user, and floors are
        ' matched on the part after " || " of each area authority entry.
        cbeAAReportFloor.Properties.Items.Add("")
        SqlCom = "SELECT Floor FROM Data_AreaFloor ORDER BY Floor"

        rdFloor = DatabaseHelper.cmdExcuteReader(SqlCom)
        If rdFloor IsNot Nothing Then
            Dim areaInfo As String
            If UserAdministrativeAuthority.gUserAuthAreaList(0) = "ALL" Then
                While rdFloor.Read()
                    cbeAAReportFloor.Properties.Items.Add(rdFloor(0).ToString())
                End While
                cbeAAReportFloor.Properties.Items.Add(itm1003)
            Else
                While rdFloor.Read()
                    For i = 0 To UserAdministrativeAuthority.gUserAuthAreaList.Count - 1
                        areaInfo = UserAdministrativeAuthority.gUserAuthAreaList(i)
                        Dim str2 As String() = areaInfo.Split(New String() {" || "}, 2, StringSplitOptions.None)
                        If (str2.Length > 1 AndAlso str2(1) = rdFloor(0).ToString()) Then
                            cbeAAReportFloor.Properties.Items.Add(rdFloor(0).ToString())
                            Exit For
                        End If
                    Next
                End While
            End If
            rdFloor.Close()
            cbeAAReportFloor.SelectedIndex = 0
        End If

        ' AccessibleCardHolder Gridview  
        gvAccessibleCardHolderList.BeginUpdate()
        With gvAccessibleCardHolderList
            .OptionsBehavior.Editable = False
            ' Grid columns 0 to 4 take cardholder captions and columns 5 to 9 take card captions,
            ' each read from index 1 to 5 of its array, so index 0 of either array is not used
            ' here.
            .Columns(0).Caption = grdADReportCardHolderCol(1)
            .Columns(1).Caption = grdADReportCardHolderCol(2)
            .Columns(2).Caption = grdADReportCardHolderCol(3)
            .Columns(3).Caption = grdADReportCardHolderCol(4)
            .Columns(4).Caption = grdADReportCardHolderCol(5)
            .Columns(5).Caption = grdADReportCardCol(1)
            .Columns(6).Caption = grdADReportCardCol(2)
            .Columns(7).Caption = grdADReportCardCol(3)
            .Columns(8).Caption = grdADReportCardCol(4)
            .Columns(9).Caption = grdADReportCardCol(5)

            .Columns(0).Visible = True
            .Columns(1).Visible = True
            .Columns(2).Visible = True
            .Columns(3).Visible = True
            .Columns(4).Visible = True
            .Columns(5).Visible = True
            .Columns(6).Visible = True
            ' Column 7 is the only hidden column, and its caption comes from
            ' grdADReportCardCol(3).
            .Columns(7).Visible = False
            .Columns(8).Visible = True
            .Columns(9).Visible = True
            ' Columns are best-fitted after visibility is set, so the widths reflect the final
            ' layout.
            .BestFitColumns()
        End With
        gvAccessibleCardHolderList.EndUpdate()

        ' Cursor change
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

#End Region

#Region "Application User Logon / Logoff Log"

    ''' <summary>
    ''' Sets up the application logon/logoff and cardholder management log screen: labels the
    ''' log-type options, resets both dates to today and binds the two log grids to their data field
    ''' names with captions and visibility.
    ''' </summary>
    Private Sub LoadLoginLogoutCardholderMngtLogItemList()
        Dim i As Integer = 0
        Dim SqlCom As String = ""
        ' Cursor 
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Range control initialization
        rgAppLogUserLogType.Properties.Items(0).Description = itm0601
        rgAppLogUserLogType.Properties.Items(1).Description = itm0602
        ' Start Date field initialization
        dtAppUserLogStart.DateTime = Now.Date
        ' End Date field initialization
        dtAppUserLogEnd.DateTime = Now.Date

        ' Application Login/Logout Grid Log View  
        With gvAppConnLog
            .OptionsBehavior.Editable = False
            ' FieldName ties each column to the data source field of that name, so these strings
            ' must match the log query's column names for the grid to show values.
            .Columns(0).FieldName = "ConLog_IPAddress"
            .Columns(1).FieldName = "ConLog_ID"
            .Columns(2).FieldName = "ConLog_ID_Name"
            .Columns(3).FieldName = "ConLog_Operation"
            .Columns(4).FieldName = "ConLog_ConType"
            .Columns(5).FieldName = "ConLog_ConDateTime"

            ' Captions come from grdAppConnLogCol indexes 1 to 6 for columns 0 to 5.
            .Columns(0).Caption = grdAppConnLogCol(1)
            .Columns(1).Caption = grdAppConnLogCol(2)
            .Columns(2).Caption = grdAppConnLogCol(3)
            .Columns(3).Caption = grdAppConnLogCol(4)
            .Columns(4).Caption = grdAppConnLogCol(5)
            .Columns(5).Caption = grdAppConnLogCol(6)

            .Columns(0).Visible = True
            .Columns(1).Visible = True
            .Columns(2).Visible = True
            .Columns(3).Visible = True
            .Columns(4).Visible = True
            .Columns(5).Visible = True
            .BestFitColumns()
        End With

        With gvUserMngtLog
            .OptionsBehavior.Editable = False
            ' Nine columns are bound here, so the view must already hold at least nine columns for
            ' these indexes to exist.
            .Columns(0).FieldName = "Cardholder_Mngt_UserID"
            .Columns(1).FieldName = "Cardholder_Mngt_UserName"
            .Columns(2).FieldName = "Cardholder_Mngt_IPAddress"
            .Columns(3).FieldName = "Cardholder_Mngt_DateTime"
            .Columns(4).FieldName = "Cardholder_Mngt_Type"
            .Columns(5).FieldName = "Cardholder_Mngt_Type_Name"
            .Columns(6).FieldName = "Cardholder_Mngt_CardholderID"
            .Columns(7).FieldName = "Cardholder_Mngt_Contents"
            .Columns(8).FieldName = "Cardholder_Mngt_Remark"

            ' Captions come from grdUserMngtLogCol indexes 1 to 9 for columns 0 to 8.
            .Columns(0).Caption = grdUserMngtLogCol(1)
            .Columns(1).Caption = grdUserMngtLogCol(2)
            .Columns(2).Caption = grdUserMngtLogCol(3)
            .Columns(3).Caption = grdUserMngtLogCol(4)
            .Columns(4).Caption = grdUserMngtLogCol(5)
            .Columns(5).Caption = grdUserMngtLogCol(6)
            .Columns(6).Caption = grdUserMngtLogCol(7)
            .Columns(7).Caption = grdUserMngtLogCol(8)
            .Columns(8).Caption = grdUserMngtLogCol(9)

            .Columns(0).Visible = True
            .Columns(1).Visible = True
            .Columns(2).Visible = True
            .Columns(3).Visible = True
            ' The type code (column 4) and cardholder ID (column 6) are hidden; the type name in
            ' column 5 stays visible in place of the code.
            .Columns(4).Visible = False
            .Columns(5).Visible = True
            .Columns(6).Visible = False
            .Columns(7).Visible = True
            .Columns(8).Visible = True
            .BestFitColumns()
        End With
        ' Cursor change
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

#End Region
End Class
