' A DevExpress form for managing a card holder's fingerprint enrollment, with an individual tab
' and a batch tab. On load it copies captions and message strings from an XML language file, fills
' the device list, picks an enroll number and calls EnrollData.Initialize. The enroll button picks
' one of three registration routines by comparing the reported device type with item strings read
' from that language file, so LoadLanguageXml must run before the button is usable. The set and
' delete buttons pass the card holder's data to ZenneVio.RegisterCardHolderDataToFingerprintTSG
' with a "Reg" or "Unreg" action, then open a CommunicationStatus window.
Imports CyteTecon

Partial Public Class FingerprintManagementTSG
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbFGREnrollmentTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btDeleteEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btSetEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btGetEnrollData As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Filled on load with either an existing or a next free enroll number, and passed as the last
    ''' argument to GetEnrollData.
    ''' </summary>
    Friend WithEvents tbEnrollNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblEnrNumber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceEnrFingerprint2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceEnrFingerprint1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tbCardNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbEmployeeID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbEnrEmployeeID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEnrCardNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btEnrollByUSB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpPersonInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teFingerprint2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teFingerprint1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeFingerprintDevice As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grpFingerprintMngt As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFingerprintDevice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEnrFingerprint1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEnrFingerprint2 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Its text goes to GetEnrollData as the second argument, between the employee ID and the card
    ''' number.
    ''' </summary>
    Friend WithEvents tbIDIndex As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbIDIndex As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tgIndividual As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tgBatch As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpBatch As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btDeleteAllEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btSetAllEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeFingerprintDeviceBatch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFingerprintDeviceBatch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tbName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbEnrName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AxSFC3KPC1 As AxSFC3KPCLib.AxSFC3KPC
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem

#Region "Load and Initialize"
    ''' <summary>
    ''' Reads the language file and copies strings into control captions and message fields,
    ''' choosing the targets by table name; tables with other names are skipped. Every row of a
    ''' matching table is applied in turn, so with several rows the last one wins. DataRow.Item
    ''' throws if a column named here is absent from its table, so each listed key must exist in the
    ''' file.
    ''' </summary>
    Public Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strLanguageFilePath As String = ""
        Dim dsLanguage As New DataSet
        Dim dtbLanguage As New DataTable
        Dim intIndex As Integer = 0

        ' The file is looked up next to the executable; for example, "English.xml" becomes
        ' StartupPath + "/English.xml", and Windows accepts the forward slash as a separator.
        strLanguageFilePath = Application.StartupPath + "/" + strLanguageFile
        dsLanguage = XmlHelper.ReadXMLFile(strLanguageFilePath)
        Cursor.Current = Cursors.WaitCursor

        ' BeginUpdate holds back layout recalculation while many captions change, and EndUpdate
        ' below applies them in one pass.
        LayoutControlGroup.BeginUpdate()
        For Each dtbLanguage In dsLanguage.Tables
            For Each dtrLanguage As DataRow In dtbLanguage.Rows

                If dtbLanguage.TableName = "CardHolderForm" Then

                    lbFGREnrollmentTitle.Text = dtrLanguage.Item("lbFingerprintManagementTitle").ToString.Trim
                    lkExit.Text = dtrLanguage.Item("lkExit").ToString.Trim

                    tgIndividual.Text = dtrLanguage.Item("tgIndividual").ToString.Trim
                    tgBatch.Text = dtrLanguage.Item("tgBatch").ToString.Trim

                    grpPersonInfo.Text = dtrLanguage.Item("grpPersonInfo").ToString.Trim
                    lbEnrEmployeeID.Text = dtrLanguage.Item("lbEnrEmployeeID").ToString.Trim
                    lbEnrName.Text = dtrLanguage.Item("lbEnrName").ToString.Trim
                    lblEnrCardNo.Text = dtrLanguage.Item("lblEnrCardNo").ToString.Trim

                    grpFingerprintMngt.Text = dtrLanguage.Item("grpFingerprintMngt").ToString.Trim
                    lblEnrNumber.Text = dtrLanguage.Item("lblEnrNumber").ToString.Trim
                    lblFingerprintDevice.Text = dtrLanguage.Item("lblFingerprintDevice").ToString.Trim

                    ' The "1-" and "2-" prefixes number these two buttons as consecutive steps:
                    ' enroll on the reader, then fetch the enroll data. The set and delete buttons
                    ' get no prefix.
                    btEnrollByUSB.Text = "1-" + dtrLanguage.Item("btEnrollByUSB").ToString.Trim
                    btGetEnrollData.Text = "2-" + dtrLanguage.Item("btGetEnrollData").ToString.Trim
                    btSetEnrollData.Text = dtrLanguage.Item("btSetEnrollData").ToString.Trim
                    btDeleteEnrollData.Text = dtrLanguage.Item("btDeleteEnrollData").ToString.Trim

                    ' The fingerprint layout items take their text from the "ceEnrFingerprint"
                    ' keys, not from keys matching their own names.
                    lbEnrFingerprint1.Text = dtrLanguage.Item("ceEnrFingerprint1").ToString.Trim
                    lbEnrFingerprint2.Text = dtrLanguage.Item("ceEnrFingerprint2").ToString.Trim


                    ' The batch group reuses the "tgBatch" tab text, and the batch device label
                    ' reuses the individual tab's "lblFingerprintDevice" text, so each language
                    ' file needs no separate keys for them.
                    grpBatch.Text = dtrLanguage.Item("tgBatch").ToString.Trim
                    lblFingerprintDeviceBatch.Text = dtrLanguage.Item("lblFingerprintDevice").ToString.Trim
                    btSetAllEnrollData.Text = dtrLanguage.Item("btSetAllEnrollData").ToString.Trim
                    btDeleteAllEnrollData.Text = dtrLanguage.Item("btDeleteAllEnrollData").ToString.Trim

                ElseIf dtbLanguage.TableName = "CardHolderFormMessage" Then

                    ' These message fields keep the localized text that the form's dialogs show
                    ' later.
                    msg1611 = dtrLanguage.Item("msg1611").ToString.Trim
                    msg1612 = dtrLanguage.Item("msg1612").ToString.Trim

                    msg1621 = dtrLanguage.Item("msg1621").ToString.Trim
                    msg1623 = dtrLanguage.Item("msg1623").ToString.Trim

                    msg1701 = dtrLanguage.Item("msg1701").ToString.Trim
                    msg1702 = dtrLanguage.Item("msg1702").ToString.Trim
                    msg1703 = dtrLanguage.Item("msg1703").ToString.Trim
                    msg1704 = dtrLanguage.Item("msg1704").ToString.Trim

                    msg8011 = dtrLanguage.Item("msg8011").ToString.Trim
                    msg8012 = dtrLanguage.Item("msg8012").ToString.Trim

                    msg9000 = dtrLanguage.Item("msg9000").ToString.Trim
                    msg9001 = dtrLanguage.Item("msg9001").ToString.Trim
                    msg9002 = dtrLanguage.Item("msg9002").ToString.Trim
                    msg9003 = dtrLanguage.Item("msg9003").ToString.Trim
                    msg9004 = dtrLanguage.Item("msg9004").ToString.Trim
                    msg9005 = dtrLanguage.Item("msg9005").ToString.Trim
                    msg9006 = dtrLanguage.Item("msg9006").ToString.Trim
                    msg9007 = dtrLanguage.Item("msg9007").ToString.Trim
                    msg9008 = dtrLanguage.Item("msg9008").ToString.Trim

                    msg9101 = dtrLanguage.Item("msg9101").ToString.Trim
                    msg9102 = dtrLanguage.Item("msg9102").ToString.Trim
                    msg9103 = dtrLanguage.Item("msg9103").ToString.Trim
                    msg9104 = dtrLanguage.Item("msg9104").ToString.Trim
                    msg9105 = dtrLanguage.Item("msg9105").ToString.Trim

                    msg9501 = dtrLanguage.Item("msg9501").ToString.Trim
                    msg9502 = dtrLanguage.Item("msg9502").ToString.Trim
                    msg9503 = dtrLanguage.Item("msg9503").ToString.Trim
                    msg9504 = dtrLanguage.Item("msg9504").ToString.Trim

                    msg9201 = dtrLanguage.Item("msg9201").ToString.Trim
                    msg9202 = dtrLanguage.Item("msg9202").ToString.Trim
                    msg9203 = dtrLanguage.Item("msg9203").ToString.Trim
                    msg9204 = dtrLanguage.Item("msg9204").ToString.Trim
                    msg9205 = dtrLanguage.Item("msg9205").ToString.Trim
                    msg9206 = dtrLanguage.Item("msg9206").ToString.Trim


                ElseIf dtbLanguage.TableName = "CardHolderFormItem" Then

                    itm9201 = dtrLanguage.Item("itm9201").ToString.Trim
                    itm9202 = dtrLanguage.Item("itm9202").ToString.Trim
                    itm9203 = dtrLanguage.Item("itm9203").ToString.Trim

                ElseIf dtbLanguage.TableName = "commonMessage" Then

                    msg0901 = dtrLanguage.Item("msg0901").ToString.Trim
                    msg0902 = dtrLanguage.Item("msg0902").ToString.Trim
                    msg0903 = dtrLanguage.Item("msg0903").ToString.Trim
                    msg0904 = dtrLanguage.Item("msg0904").ToString.Trim
                    msg0905 = dtrLanguage.Item("msg0905").ToString.Trim
                    msg0906 = dtrLanguage.Item("msg0906").ToString.Trim
                    msg0907 = dtrLanguage.Item("msg0907").ToString.Trim

                ElseIf dtbLanguage.TableName = "CommonItem" Then

                    itmAll = dtrLanguage.Item("All").ToString.Trim

                ElseIf dtbLanguage.TableName = "SetupFormItem" Then

                    ' itm2001 to itm2003 are the strings btEnrollByUSB_Click compares the device
                    ' type against, so the choice of enroll routine depends on this table's
                    ' values.
                    itm2001 = dtrLanguage.Item("itm2001").ToString.Trim
                    itm2002 = dtrLanguage.Item("itm2002").ToString.Trim
                    itm2003 = dtrLanguage.Item("itm2003").ToString.Trim

                    itm2011 = dtrLanguage.Item("itm2011").ToString.Trim
                    itm2012 = dtrLanguage.Item("itm2012").ToString.Trim

                End If

            Next
        Next
        LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Order matters here: the language strings load first, then the device list, then the enroll
    ''' number, and EnrollData.Initialize runs last.
    ''' </summary>
    Private Sub FingerprintEnrollUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Fingerprint Management :: VantagePoint"
        LoadLanguageXml(Common.gLanguage)

        LoadFingerprintDevice()

        ' When GetExistID returns False, the box takes the value from GetEnrollMaxID; otherwise it
        ' takes the value from GetEnrollID.
        If Not GetExistID() Then
            tbEnrollNumber.Text = GetEnrollMaxID()
        Else
            tbEnrollNumber.Text = GetEnrollID()
        End If

        EnrollData.Initialize()

    End Sub

#End Region

    ''' <summary>
    ''' Any exception thrown while closing is caught and ignored, so the exit link shows no error.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click

        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

#Region "IB_Fingerprint"

    ''' <summary>
    ''' Asks ZenneVio for the current device type and runs the matching registration routine. A type
    ''' equal to none of itm2001, itm2002 or itm2003 makes the click do nothing.
    ''' </summary>
    Private Sub btEnrollByUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnrollByUSB.Click
        Dim strFingerprintDevice As String

        strFingerprintDevice = ZenneVio.CheckFingerprintDeviceType()

        If strFingerprintDevice = itm2001 Then
            RegisterFingerprintDataByIB()
        ElseIf strFingerprintDevice = itm2002 Then
            RegisterFingerprintDataByFPS200()
        ElseIf strFingerprintDevice = itm2003 Then
            RegisterFingerprintDataByLumidigm()
        End If

    End Sub

    ''' <summary>
    ''' Passes the four text boxes to GetEnrollData as they stand; no checks are made in this
    ''' handler.
    ''' </summary>
    Private Sub btGetEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGetEnrollData.Click

        GetEnrollData(tbEmployeeID.Text, tbIDIndex.Text, tbCardNo.Text, tbEnrollNumber.Text)

    End Sub

    Private Sub btSetEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetEnrollData.Click
        Dim frmConnection As CommunicationStatus

        ' Registration sends the employee ID, card number and name, with an empty fourth argument
        ' and the action "Reg".
        ZenneVio.RegisterCardHolderDataToFingerprintTSG(tbEmployeeID.Text, tbCardNo.Text, tbName.Text, "", "Reg")

        ' A new status window opens on each click. Show is modeless, so this form stays usable
        ' while the status window is open.
        frmConnection = New CommunicationStatus
        ' The status window gets the local IP address as sender, the type "CARDHOLDER", and the
        ' form's localized title as its display name.
        frmConnection.gSenderIPAddress = CommonFunctions.getLocalIPAddress
        frmConnection.gCommunicationType = "CARDHOLDER"
        frmConnection.gCommunicationTypeName = lbFGREnrollmentTitle.Text
        frmConnection.Show()

    End Sub

    ''' <summary>
    ''' Mirrors the set handler but sends "Unreg". Keep its status window setup in step with
    ''' btSetEnrollData_Click.
    ''' </summary>
    Private Sub btDeleteEnrollData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeleteEnrollData.Click

        Dim frmConnection As CommunicationStatus

        ' Unregistration sends only the employee ID; the card number, name and fourth argument are
        ' empty strings.
        ZenneVio.RegisterCardHolderDataToFingerprintTSG(tbEmployeeID.Text, "", "", "", "Unreg")

        frmConnection = New CommunicationStatus
        frmConnection.gSenderIPAddress = CommonFunctions.getLocalIPAddress
        frmConnection.gCommunicationType = "CARDHOLDER"
        frmConnection.gCommunicationTypeName = lbFGREnrollmentTitle.Text
        frmConnection.Show()

    End Sub

#End Region

End Class
