' Partial form class for iris enrollment that declares the layout controls for individual and
' batch work, fills their captions and a set of shared item and message strings from an XML
' language file, and runs its startup sequence on load. The load handler is the entry point. It
' first gates the form on a license check when the iris module flag is set, then calls the
' language, item list, device list and card holder iris data loaders in that fixed order. Closing
' the form only clears the shared device control reference.
Imports CyteTecon
Imports CyteTecon.Constant
Imports CyteTecon.Common
Imports CyteTecon.XmlHelper
Imports DevExpress.XtraEditors

Imports UFScanner
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Xml.Serialization
Imports System.IO
Imports SFC3KPCLib


Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbIrisEntrollmentTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Device selector for single enrollment, separate from cbeIrisDeviceBatch, which serves the
    ''' batch group.
    ''' </summary>
    Friend WithEvents cbeIrisDevice As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblIrisDevice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpUserInfo As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Declared Public, unlike most controls here, so code outside the form can read or set the
    ''' user name.
    ''' </summary>
    Public WithEvents teUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbUserName As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents btnAddUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents btnDeleteUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpIrisManagement As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmbSelectEye As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbWhichEye As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkVerifyReq As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkUpdateIrisExist As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btEnrollIris As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btCancelEnrollIris As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightIrisImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LeftIrisImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Despite its lbl prefix, this is a TextEdit rather than a label control.
    ''' </summary>
    Friend WithEvents lblConnectionStatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbLeftEye As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbRightEye As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpEnrollmentOption As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpIrisInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmbEnrollmentType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbEnrollmentType As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Separate text boxes hold the left and right iris codes, and they sit beside the matching
    ''' picture edits and progress bars.
    ''' </summary>
    Friend WithEvents teLeftIrisCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teRightIrisCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pBarLeftEye As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents pBarRightEye As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents teCardID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tgIndividual As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tgBatch As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpBatch As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeIrisDeviceBatch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblIrisDeviceBatch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btSetAllEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btDeleteAllEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

#Region "Global Variables"

#Region "Form Load language Variable"

    '-- Form Base
    ''' <summary>
    ''' Load language file for form
    ''' </summary>
    ''' <param name="strLanguageFile"></param>
    ''' <remarks></remarks>
    Public Sub LoadLanguageXml(ByVal strLanguageFile As String)
        ' Both strFileName and dsXml are given throwaway initial values that the next statements
        ' replace.
        Dim strFileName As String = ""
        Dim dsXml As New DataSet
        Dim dt As New DataTable
        Dim columnNo As Integer = 0

        ' Path is the startup folder plus "/" plus the given name, so gLanguage "lang.xml" becomes
        ' "<startup folder>/lang.xml". Windows accepts the forward slash as a separator.
        strFileName = Application.StartupPath + "/" + strLanguageFile
        dsXml = ReadXMLFile(strFileName)

        ' Wait cursor is set before the Try block, and the Finally block puts back the default
        ' cursor even when a lookup fails partway through.
        Cursor.Current = Cursors.WaitCursor

        ' Suspends layout recalculation while many captions change, so the group reflows once at
        ' EndUpdate instead of once per caption. The Finally block keeps the Begin/End pair
        ' balanced.
        Me.LayoutControlGroup.BeginUpdate()
        Try
        ' Each table in the file is visited and each of its rows applied. Tables with unmatched
        ' names are skipped. If a table has several rows, the last row's values win, because every
        ' row writes the same targets.
        For Each dt In dsXml.Tables
            For Each dRow As DataRow In dt.Rows
                '-- Form
                If dt.TableName = "IrisManagementForm" Then
                    ' A row missing any listed column makes the DataRow indexer throw
                    ' ArgumentException, which aborts the rest of the load after Finally runs. A
                    ' DBNull value becomes an empty string through ToString.
                    Me.lbIrisEntrollmentTitle.Text = dRow("lbIrisEntrollmentTitle").ToString.Trim
                    Me.lkExit.Text = dRow("lkExit").ToString.Trim

                    Me.grpUserInfo.Text = dRow("grpUserInfo").ToString.Trim
                    Me.lbUserName.Text = dRow("lbUserName").ToString.Trim
                    Me.btnAddUser.Text = dRow("btnAddUser").ToString.Trim
                    Me.btnDeleteUser.Text = dRow("btnDeleteUser").ToString.Trim

                    Me.grpIrisInfo.Text = dRow("grpIrisInfo").ToString.Trim
                    Me.lbRightEye.Text = dRow("lbRightEye").ToString.Trim
                    Me.lbLeftEye.Text = dRow("lbLeftEye").ToString.Trim

                    Me.grpIrisManagement.Text = dRow("grpIrisManagement").ToString.Trim
                    Me.lblIrisDevice.Text = dRow("lblIrisDevice").ToString.Trim
                    Me.btEnrollIris.Text = dRow("btEnrollIris").ToString.Trim
                    Me.btCancelEnrollIris.Text = dRow("btCancelEnrollIris").ToString.Trim
                    Me.grpEnrollmentOption.Text = dRow("grpEnrollmentOption").ToString.Trim
                    Me.lbWhichEye.Text = dRow("lbWhichEye").ToString.Trim
                    Me.lbEnrollmentType.Text = dRow("lbEnrollmentType").ToString.Trim

                    Me.chkVerifyReq.Text = dRow("chkVerifyReq").ToString.Trim
                    Me.chkUpdateIrisExist.Text = dRow("chkUpdateIrisExist").ToString.Trim

                ElseIf dt.TableName = "IrisManagementItem" Then
                    '-- Item
                    itm0101 = dRow("itm0101").ToString.Trim
                    itm0102 = dRow("itm0102").ToString.Trim
                    itm0103 = dRow("itm0103").ToString.Trim

                    itm0201 = dRow("itm0201").ToString.Trim
                    itm0202 = dRow("itm0202").ToString.Trim
                    itm0203 = dRow("itm0203").ToString.Trim

                ElseIf dt.TableName = "IrisManagementMessage" Then
                    '--Message
                    msg0001 = dRow("msg0001").ToString.Trim
                    msg0005 = dRow("msg0005").ToString.Trim
                    msg0011 = dRow("msg0011").ToString.Trim
                    msg0012 = dRow("msg0012").ToString.Trim
                    msg0013 = dRow("msg0013").ToString.Trim

                    msg0014 = dRow("msg0014").ToString.Trim
                    msg0015 = dRow("msg0015").ToString.Trim
                    msg0016 = dRow("msg0016").ToString.Trim

                ElseIf dt.TableName = "CardHolderFormMessage" Then
                    '--Message
                    msg1611 = dRow("msg1611").ToString.Trim
                    msg1612 = dRow("msg1612").ToString.Trim
                    msg1621 = dRow("msg1621").ToString.Trim
                    msg1623 = dRow("msg1623").ToString.Trim

                    msg1701 = dRow("msg1701").ToString.Trim
                    msg1702 = dRow("msg1702").ToString.Trim
                    msg1703 = dRow("msg1703").ToString.Trim
                    msg1704 = dRow("msg1704").ToString.Trim
                    msg1705 = dRow("msg1705").ToString.Trim

                    msg8011 = dRow("msg8011").ToString.Trim
                    msg8012 = dRow("msg8012").ToString.Trim

                    msg9201 = dRow("msg9201").ToString.Trim
                    msg9202 = dRow("msg9202").ToString.Trim
                    msg9203 = dRow("msg9203").ToString.Trim
                    msg9204 = dRow("msg9204").ToString.Trim
                    msg9205 = dRow("msg9205").ToString.Trim
                    msg9206 = dRow("msg9206").ToString.Trim


                ElseIf dt.TableName = "CardHolderFormItem" Then
                    '-- Item
                    itm9201 = dRow("itm9201").ToString.Trim
                    itm9202 = dRow("itm9202").ToString.Trim
                    itm9203 = dRow("itm9203").ToString.Trim

                ElseIf dt.TableName = "CommonItem" Then
                    '-- Item
                    itmAll = dRow("All").ToString.Trim

                ElseIf dt.TableName = "commonMessage" Then
                    '--Message
                    msg0901 = dRow("msg0901").ToString.Trim
                    msg0902 = dRow("msg0902").ToString.Trim
                    msg0903 = dRow("msg0903").ToString.Trim
                    msg0904 = dRow("msg0904").ToString.Trim
                    msg0905 = dRow("msg0905").ToString.Trim
                    msg0906 = dRow("msg0906").ToString.Trim
                    msg0907 = dRow("msg0907").ToString.Trim

                End If
            Next
        Next
        Finally
        ' Runs whether or not the loop throws, so the layout is never left in the suspended state
        ' from BeginUpdate.
        Me.LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Only drops this form's reference to the device control; nothing here closes or disposes the
    ''' device itself.
    ''' </summary>
    Private Sub IRISManagement_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        o_DeviceControl = Nothing
    End Sub

    ''' <summary>
    ''' The window title is set to a fixed English string before the language file loads, and
    ''' LoadLanguageXml never changes Me.Text, so the title is not localized. The loaders then run
    ''' in sequence, with the language strings set first.
    ''' </summary>
    Private Sub frmIRISManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Title Form
        Me.Text = "Iris Management :: VantagePoint"

        'Check Iris module license
        If gSWModule_IRIS = True Then
            ' The license check runs only when gSWModule_IRIS is True; with the flag False the
            ' form loads unchecked. On failure, End stops the whole application at once rather
            ' than just closing this form, so normal form-closing handling is skipped.
            If CheckLicense("200") = False Then
                End
            End If
        End If

        ' Language loading comes first so that captions and the shared item and message strings
        ' are filled before the list and data loaders run.
        LoadLanguageXml(gLanguage)
        LoadItemList()
        LoadIrisDeviceList()
        ' Card holder iris data loads last, after the device list, keeping the order the handler
        ' fixes.
        LoadCardHolderIrisData()

    End Sub

End Class
