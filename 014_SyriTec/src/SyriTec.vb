' Loads translated interface text from an XML language file into the form's labels and into shared
' string fields, then fills the user-account editor: a fixed application list, area/floor, company
' and access-right lists read from the database, and a sound-type combo. LoadLanguageXml has to
' run before LoadAllItemList, because the list loaders add the strings it assigns, such as itmAll
' and the itm01xx values. Each database list puts the itmAll entry at index 0, and
' NewUserAccountData depends on that when it resets the editor. EnableUserAccount and
' DisableUserAccount switch the same ten inputs together. When the form closes, a logout entry is
' logged and the database is disconnected.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports CyteTecon

Partial Public Class SyriTec
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Control fields are declared WithEvents, so handlers in other parts of this partial class can
    ''' attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents riceSave As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcNoti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riceNoti As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcSound As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riceSound As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcSoundType As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository combo whose two entries come from LoadSoundTypeItemList, after LoadLanguageXml
    ''' has set itm1001 and itm1002.
    ''' </summary>
    Friend WithEvents riceSoundType As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gcEventType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEventStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEventName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btEventNotiSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teUserRemark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabAdminAuth As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpUserAreaFloor As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpUserApplication As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblUserApplication As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents clbUserAccessRight As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents clbUserArea As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents lblUserAccessRight As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpAdministrativeAuthority As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents clbUserCompany As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents lblUserArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpUserCompany As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpUserAccessRight As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Filled by LoadAllItemList with itm0202 at index 0 and itm0201 at index 1. Both
    ''' LoadAllItemList and NewUserAccountData select index 1.
    ''' </summary>
    Friend WithEvents cbeUserType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblUserType As DevExpress.XtraLayout.LayoutControlItem

#Region "Variables"
    ''' <summary>
    ''' Reads every table in the language DataSet and matches each one by name. Tables with other
    ''' names are ignored. Each row of a matched table overwrites the same fields, so with several
    ''' rows the last one wins. Indexing a DataRow with a column name it lacks throws an
    ''' ArgumentException, so every listed column must exist in its table.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim xmlFilePath As String = ""
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim i As Integer = 0

        ' The file name is resolved against the executable's startup folder, so only the bare file
        ' name should be passed in.
        xmlFilePath = (Application.StartupPath + ("/" + strLanguageFile))
        ds = XmlHelper.ReadXMLFile(xmlFilePath)

        Cursor.Current = Cursors.WaitCursor
        ' Layout updates stay suspended until EndUpdate below, so the many label changes are drawn
        ' only once.
        LayoutControlManagementTool.BeginUpdate()
        '>>> BEGIN : READ XML FILE AND ASSIGN THE VALUE TO VARIABLES OR CONTROLS
        For Each dt In ds.Tables
            For Each dr As DataRow In dt.Rows
                If dt.TableName = "ManagementToolForm" Then
                    lbManagementToolTitle.Text = dr("lbManagementToolTitle").ToString.Trim
                    lkExit.Text = dr("lkExit").ToString.Trim
                    lkLogout.Text = dr("lkLogout").ToString.Trim
                    tabUserAccount.Text = dr("tabUserAccount").ToString.Trim
                    grUserList.Text = dr("grUserList").ToString.Trim
                    grpUserAccount.Text = dr("grpUserAccount").ToString.Trim
                    lblUserType.Text = dr("lblUsertype").ToString.Trim
                    lblUserName.Text = dr("lblUserName").ToString.Trim
                    lblUserID.Text = dr("lblUserID").ToString.Trim
                    lblUserPassword.Text = dr("lblUserPassword").ToString.Trim
                    lblUserPasswordConfirm.Text = dr("lblUserPasswordConfirm").ToString.Trim
                    grpAdministrativeAuthority.Text = dr("grpAdministrativeAuthority").ToString.Trim
                    grpUserApplication.Text = dr("grpUserApplication").ToString.Trim
                    grpUserAreaFloor.Text = dr("grpUserAreaFloor").ToString.Trim
                    grpUserCompany.Text = dr("grpUserCompany").ToString.Trim
                    grpUserAccessRight.Text = dr("grpUserAccessRight").ToString.Trim
                    lbUserRemark.Text = dr("lbUserRemark").ToString.Trim
                    btUserNew.Text = dr("btUserNew").ToString.Trim
                    btUserSave.Text = dr("btUserSave").ToString.Trim
                    btUserDelete.Text = dr("btUserDelete").ToString.Trim

                    ' Only slots 1 to 5 of grdUserCol are written here. Slot 0 keeps whatever
                    ' value it already held.
                    grdUserCol(1) = dr("grdUserCol1").ToString.Trim
                    grdUserCol(2) = dr("grdUserCol2").ToString.Trim
                    grdUserCol(3) = dr("grdUserCol3").ToString.Trim
                    grdUserCol(4) = dr("grdUserCol4").ToString.Trim
                    grdUserCol(5) = dr("grdUserCol5").ToString.Trim

                ElseIf dt.TableName = "ManagementToolMessage" Then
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

                ElseIf dt.TableName = "ManagementToolItem" Then
                    itm0101 = dr("itm0101").ToString.Trim
                    itm0102 = dr("itm0102").ToString.Trim
                    itm0103 = dr("itm0103").ToString.Trim
                    itm0104 = dr("itm0104").ToString.Trim
                    itm0105 = dr("itm0105").ToString.Trim
                    itm0106 = dr("itm0106").ToString.Trim
                    itm0107 = dr("itm0107").ToString.Trim
                    itm0108 = dr("itm0108").ToString.Trim
                    itm0109 = dr("itm0109").ToString.Trim
                    itm0110 = dr("itm0110").ToString.Trim
                    itm0111 = dr("itm0111").ToString.Trim
                    itm0201 = dr("itm0201").ToString.Trim
                    itm0202 = dr("itm0202").ToString.Trim
                    itm1001 = dr("itm1001").ToString.Trim
                    itm1002 = dr("itm1002").ToString.Trim

                ElseIf dt.TableName = "commonMessage" Then
                    msgUserPermissionDeny = dr("msgUserPermissionDeny").ToString.Trim
                    msgAdminPermissionDeny = dr("msgAdminPermissionDeny").ToString.Trim
                    msg0801 = dr("msg0801").ToString.Trim
                    msg0901 = dr("msg0901").ToString.Trim

                ElseIf dt.TableName = "CommonItem" Then
                    ' cit0013 and cit0014 are assigned before the loops below in the same row,
                    ' because those loops use them as prefixes.
                    itmAll = dr("All").ToString.Trim
                    cit0013 = dr("Reader").ToString.Trim
                    cit0014 = dr("Input").ToString.Trim
                    itmse00 = dr("itmse00").ToString.Trim
                    itmse01 = dr("itmse01").ToString.Trim
                    itmse02 = dr("itmse02").ToString.Trim
                    itmse50 = dr("itmse50").ToString.Trim
                    itmse51 = dr("itmse51").ToString.Trim
                    itmse52 = dr("itmse52").ToString.Trim
                    itmse53 = dr("itmse53").ToString.Trim
                    itmse54 = dr("itmse54").ToString.Trim
                    itmse55 = dr("itmse55").ToString.Trim
                    itmse56 = dr("itmse56").ToString.Trim
                    itmse70 = dr("itmse70").ToString.Trim

                    ' Format(i, "00") pads the index to two digits. For example, i = 7 reads
                    ' column "itmre07" and stores cit0013 & "-" & that value. Slots 43 to 47 are
                    ' skipped, so they keep their earlier contents.
                    For i = 0 To 42
                        itmre(i) = (cit0013 & "-" & dr("itmre" + Format(i, "00")))
                    Next
                    For i = 48 To 49
                        itmre(i) = (cit0013 & "-" & dr("itmre" + Format(i, "00")))
                    Next
                    ' itmie4 and itmie2 read the same itmie00, itmie01 columns and differ only in
                    ' the "-4-" or "-2-" infix. For example, itmie2(0) and itmie4(0) both use
                    ' column itmie00.
                    For i = 0 To 7
                        itmie4(i) = (cit0014 & "-4-" & dr("itmie" + Format(i, "00")))
                    Next
                    For i = 0 To 1
                        itmie2(i) = (cit0014 & "-2-" & dr("itmie" + Format(i, "00")))
                    Next

                End If
            Next
        Next
        '>>> END : READ XML FILE AND ASSIGN THE VALUE TO VARIABLES OR CONTROLS
        LayoutControlManagementTool.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Must be called after LoadLanguageXml, because every entry it adds comes from fields set
    ''' there.
    ''' </summary>
    Private Sub LoadAllItemList()
        'Add items in Usertype combobox 
        cbeUserType.Properties.Items.Add(itm0202)
        ' The combo items are not cleared first, so each call appends another pair of entries.
        cbeUserType.Properties.Items.Add(itm0201)
        ' Index 1 is itm0201, the second entry added, and it becomes the default user type.
        cbeUserType.SelectedIndex = 1

        'Add item in User application list
        LoadUserApplicationList()
        'Add items in User area floor list
        LoadUserAreaFloorList()
        'Add items in User company list
        LoadUserCompanyList()
        'Add items in User access right list
        LoadUserAccessRightList()
        LoadSoundTypeItemList()

    End Sub

    ''' <summary>
    ''' Adds the eleven itm0101 to itm0111 strings in a fixed order. Code that maps checked
    ''' positions to applications depends on this order.
    ''' </summary>
    Private Sub LoadUserApplicationList()
        Dim i As Integer = 0
        Dim strSQL As String = ""

        Cursor.Current = Cursors.WaitCursor
        clbUserApplication.Items.Clear()
        clbUserApplication.BeginUpdate()
        '>>> BEGIN : ADD ITEMS TO APPLICATION LIST
        clbUserApplication.Items.Add(itm0101)
        clbUserApplication.Items.Add(itm0102)
        clbUserApplication.Items.Add(itm0103)
        clbUserApplication.Items.Add(itm0104)
        clbUserApplication.Items.Add(itm0105)
        clbUserApplication.Items.Add(itm0106)
        clbUserApplication.Items.Add(itm0107)
        clbUserApplication.Items.Add(itm0108)
        clbUserApplication.Items.Add(itm0109)
        clbUserApplication.Items.Add(itm0110)
        clbUserApplication.Items.Add(itm0111)
        '>>> END : ADD ITEMS TO APPLICATION LIST
        clbUserApplication.CheckAll()
        clbUserApplication.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the area/floor list with the itmAll entry fixed and checked at index 0, followed by
    ''' one entry per distinct area and floor pair.
    ''' </summary>
    Private Sub LoadUserAreaFloorList()
        Dim dr As OleDbDataReader
        Dim strSQL As String = ""

        clbUserArea.Items.Clear()
        clbUserArea.BeginUpdate()
        clbUserArea.Items.Add(itmAll)
        clbUserArea.Items.Item(0).CheckState = CheckState.Checked

        strSQL = ""
        ' Only enabled devices count. The enable flag is compared as the Unicode text literal '1'.
        strSQL = (strSQL + " SELECT DISTINCT DoorLocationArea AS Area, DoorLocationFloor AS Floor FROM System_Device_Door WHERE DoorEnable = N'1'")
        ' UNION removes duplicate area and floor pairs across the door, input and output tables,
        ' so a location shared by several device types appears once.
        strSQL = (strSQL + " UNION")
        strSQL = (strSQL + " SELECT DISTINCT InputLocationArea AS Area, InputLocationFloor AS Floor FROM System_Device_Input WHERE InputEnable = N'1'")
        strSQL = (strSQL + " UNION")
        strSQL = (strSQL + " SELECT DISTINCT OutputLocationArea AS Area, OutputLocationFloor AS Floor FROM System_Device_Output WHERE OutputEnable = N'1'")
        ' ORDER BY applies to the whole union, which sorts the list by area and then by floor.
        strSQL = (strSQL + " ORDER BY Area, Floor")
        dr = DatabaseHelper.cmdExcuteReader(strSQL)

        ' When the helper returns Nothing, the list holds only the itmAll entry, and
        ' NewUserAccountData can still check index 0.
        If (Not (dr) Is Nothing) Then
            While dr.Read
                ' Each entry joins area and floor with " || ". For example, area "B1" and floor
                ' "2" give "B1 || 2". Any code that reads the entry back has to split on that
                ' separator.
                clbUserArea.Items.Add(dr.Item("Area").ToString + " || " + dr.Item("Floor").ToString)
            End While
            dr.Close()
        End If
        clbUserArea.EndUpdate()
    End Sub

    ''' <summary>
    ''' Same pattern as the area list: the itmAll entry at index 0 and checked, then company names
    ''' sorted alphabetically.
    ''' </summary>
    Private Sub LoadUserCompanyList()
        Dim dr As OleDbDataReader
        Dim strSQL As String = ""

        clbUserCompany.Items.Clear()
        clbUserCompany.BeginUpdate()
        clbUserCompany.Items.Add(itmAll)
        clbUserCompany.Items.Item(0).CheckState = CheckState.Checked

        strSQL = ""
        strSQL = (strSQL + " SELECT CompanyName FROM Data_Company")
        strSQL = (strSQL + " ORDER BY CompanyName")
        dr = DatabaseHelper.cmdExcuteReader(strSQL)

        If (Not (dr) Is Nothing) Then
            While dr.Read
                clbUserCompany.Items.Add(dr.Item("CompanyName").ToString)
            End While
            dr.Close()
        End If
        clbUserCompany.EndUpdate()
    End Sub

    ''' <summary>
    ''' Same pattern again: the itmAll entry at index 0 and checked, then access-right names sorted
    ''' alphabetically.
    ''' </summary>
    Private Sub LoadUserAccessRightList()
        Dim dr As OleDbDataReader
        Dim strSQL As String = ""

        clbUserAccessRight.Items.Clear()
        clbUserAccessRight.BeginUpdate()
        clbUserAccessRight.Items.Add(itmAll)
        clbUserAccessRight.Items.Item(0).CheckState = CheckState.Checked

        strSQL = ""
        strSQL = (strSQL + " SELECT AccessRightName FROM Data_AccessRight_Master")
        strSQL = (strSQL + " ORDER BY AccessRightName")
        dr = DatabaseHelper.cmdExcuteReader(strSQL)

        If (Not (dr) Is Nothing) Then
            While dr.Read
                clbUserAccessRight.Items.Add(dr.Item("AccessRightName").ToString)
            End While
            dr.Close()
        End If
        clbUserAccessRight.EndUpdate()
    End Sub

    ''' <summary>
    ''' The two sound-type entries come from the language file, so their text changes with the
    ''' loaded language.
    ''' </summary>
    Private Sub LoadSoundTypeItemList()
        Dim i As Integer = 0
        Dim strSQL As String = ""

        Cursor.Current = Cursors.WaitCursor
        riceSoundType.Items.Clear()
        riceSoundType.BeginUpdate()
        '>>> BEGIN : ADD ITEMS TO SOUND TYPE LIST
        riceSoundType.Items.Add(itm1001)
        riceSoundType.Items.Add(itm1002)
        '>>> END : ADD ITEMS TO SOUND TYPE LIST
        riceSoundType.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Currently switches only the user-account inputs on.
    ''' </summary>
    Private Sub EnableAllInputs()
        EnableUserAccount()
    End Sub

    ''' <summary>
    ''' Enables the same ten inputs that DisableUserAccount disables. Keep the two lists matched
    ''' when adding a control.
    ''' </summary>
    Private Sub EnableUserAccount()
        'Enable inputs
        cbeUserType.Enabled = True
        teUserName.Enabled = True
        teUserID.Enabled = True
        teUserPassword.Enabled = True
        teUserPasswordConfirm.Enabled = True
        clbUserApplication.Enabled = True
        teUserRemark.Enabled = True
        clbUserArea.Enabled = True
        clbUserCompany.Enabled = True
        clbUserAccessRight.Enabled = True
    End Sub

    Private Sub DisableAllInputs()
        DisableUserAccount()
    End Sub
    Private Sub DisableUserAccount()
        'Disable inputs
        cbeUserType.Enabled = False
        teUserName.Enabled = False
        teUserID.Enabled = False
        teUserPassword.Enabled = False
        teUserPasswordConfirm.Enabled = False
        clbUserApplication.Enabled = False
        teUserRemark.Enabled = False
        clbUserArea.Enabled = False
        clbUserCompany.Enabled = False
        clbUserAccessRight.Enabled = False

    End Sub

    ''' <summary>
    ''' Resets the editor for a new account. It must run after the list loaders, because
    ''' Items.Item(0) on an empty checked list throws.
    ''' </summary>
    Private Sub NewUserAccountData()
        'Initial settings for user account
        cbeUserType.SelectedIndex = 1
        teUserName.Text = ""
        teUserID.Text = ""
        teUserPassword.Text = ""
        teUserPasswordConfirm.Text = ""
        clbUserApplication.CheckAll()
        ' UnCheckAll followed by re-checking index 0 leaves only the itmAll entry checked in each
        ' database-backed list.
        clbUserArea.UnCheckAll()
        clbUserCompany.UnCheckAll()
        clbUserAccessRight.UnCheckAll()
        clbUserArea.Items.Item(0).CheckState = CheckState.Checked
        clbUserCompany.Items.Item(0).CheckState = CheckState.Checked
        clbUserAccessRight.Items.Item(0).CheckState = CheckState.Checked
        teUserRemark.Text = ""

        ' Returns to the first tab page of the authority group, so the next edit starts there.
        tabAdminAuth.SelectedTabPageIndex = 0
    End Sub

#End Region

#Region "Form Events"

    ''' <summary>
    ''' The title text passed to the log is the translated text set by LoadLanguageXml. The log
    ''' entry is written before DisconnectDatabase runs.
    ''' </summary>
    Private Sub SyriTec_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        LogManagement.SaveConnectionLog(Common.gLoginID, lbManagementToolTitle.Text, "Logout", "")

        DatabaseHelper.DisconnectDatabase()
    End Sub

#End Region

End Class
